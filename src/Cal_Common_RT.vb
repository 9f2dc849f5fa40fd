''' <summary>
''' Loads and holds the shared design constants for the calculation. Read_CalShgn reads Cal_Shgn.csv
''' line by line, in a fixed row order, into the public Kihon_List instance Khn. It accepts two row
''' layouts, chosen by Chk_Ver_CalShgn, and fills defaults when optional trailing fields are absent.
''' Khn.Init must size the arrays before that read, and Khn.Cal_Neutral works on the loaded values
''' afterwards. Set_TKK runs from inside the read and fills three index-aligned tables of 13
''' entries: TKK, KTK and circle areas from KTK; Set_KTK searches them. Read_EDT_HR and Print_EDT_HR
''' round-trip one switch through SW_EDT_HR.csv, and Set_PdKetaMarume rounds a pair of values while
''' keeping them apart.
''' </summary>
Module Cal_Common_RT
    '
    Structure Kihon_List
        ''' <summary>
        ''' Filled from the first two data rows, one field per column. Init gives it 2 rows of 3
        ''' columns, so each of those rows must hold at most three fields. Cal_Neutral uses Gm(0,
        ''' 1).
        ''' </summary>
        Dim Gm(,) As Double         'A510
        ''' <summary>
        ''' Twelve consecutive rows, up to four fields each.
        ''' </summary>
        Dim Gf(,) As Double         'A520
        ''' <summary>
        ''' One row, up to seven values, since Init sizes it 0 to 6.
        ''' </summary>
        Dim Gi() As Double          'A522
        ''' <summary>
        ''' Three rows; only the first four fields of each are read.
        ''' </summary>
        Dim Gb(,) As Double         'A530
        Dim Gcb() As Double         'A531
        Dim Gp() As Double          'A532
        Dim Gsp() As Double         '以下追加
        Dim Gcl As Double
        Dim S_Sekkei As Integer
        Dim KPtn() As Integer       'A531  1:Mij 2:Naga詳細計算 3:
        Dim Eck As Double           'A5400
        Dim Ess As Double
        Dim Fck As Double
        Dim Fuk As Double
        Dim Fyk As Double
        ''' <summary>
        ''' Read from the Eck row, then overwritten by the first field of the last row of the file,
        ''' so the last row's value is the one kept.
        ''' </summary>
        Dim SGsa As Double
        '
        Dim Fcd() As Double         '以下　追加
        Dim Fyd() As Double
        Dim Fud() As Double
        Dim Fpcd() As Double
        '
        Dim Fvcd() As Double
        Dim Fwcd() As Double
        Dim Fwyd As Double
        Dim Ne As Double
        Dim Sgca As Double
        Dim Tuca As Double
        Dim Tau() As Double
        Dim H_Atsu As Double        'A5450
        Dim Jiju As Double          'A5450 2012/01/24
        Dim H_Jiju As Double        'A5450 2012/01/24
        '
        Dim f() As Double
        Dim g() As Double
        Dim sw_yat As Integer
        Dim sw_ycl As Integer
        Dim sw_zcl As Integer
        Dim wm As Double
        Dim hm As Double
        Dim Qu As Double
        Dim sw_Ky_Yat As Integer  '2010/09/01
        Dim sw_Ky_Knn As Integer  '2010/09/02
        Dim sw_Ky_Sgn As Integer  '2010/09/02
        '
        Dim sw_Ky_Sdn As Integer    '2013/06/05  梁幅制限を行うスイッチ
        Dim sw_Cal_As As Integer    'As値を適用して計算するスイッチ   2017/04/09

        Dim SW_Wlim As Integer       'A620
        Dim Wlim(,) As Double
        Dim Epsf() As Double
        '
        Dim sw_Cal_TK As Integer   '2009/07/02 A644
        Dim sw_min_TK() As Integer '2009/07/02 A643
        Dim sw_max_TK() As Integer '2009/07/02 A643
        Dim sw_STK As Integer
        Dim m_dTKsg As Double
        ''' <summary>
        ''' Set from the A620 row by Read_CalShgn and also by Read_EDT_HR, so whichever runs last
        ''' decides its value.
        ''' </summary>
        Dim sw_EDT_HR As Integer
        Dim m_dk2 As Double
        ''' <summary>
        ''' Zero when the Wlim row has too few fields: k2_mrm needs at least 8 fields, k3_mrm at
        ''' least 9.
        ''' </summary>
        Dim k2_mrm As Integer
        Dim k3_mrm As Integer
        '
        Dim sw_NCal As Integer       'A651
        Dim sw_DKcl As Integer       'A661
        ''' <summary>
        ''' Two entries; the older layout has one field and copies it into both.
        ''' </summary>
        Dim sw_Ckvl() As Integer
        Dim sw_DDcl As Integer       'A663
        '
        Dim W_C() As Double
        Dim W_B() As Double
        Dim Bet_e() As Double
        Dim Cb_c() As Double
        ''' <summary>
        ''' Cb_ck and Cb_sk have five slots (0 to 4). The newer layout reads slots 0 and 1 and
        ''' copies slot 1 into slots 2 to 4.
        ''' </summary>
        Dim Cb_ck() As Double
        Dim Cb_sk() As Double
        Dim sw_TK_KBR As Integer   'A665
        Dim sw_SelKBR As Integer
        Dim sw_KBR_mx As Integer
        '
        '
        Dim Alfd As Double          'A710
        Dim Alfk As Double
        Dim Alfp As Double
        ''' <summary>
        ''' Five slots; Cal_Neutral computes slots 0 and 1 and copies slot 1 into slots 2 to 4.
        ''' </summary>
        Dim Ylim() As Double
        Dim mdYd As Double
        Dim Kk_a() As Double
        Dim Clim() As Double
        '
        Dim C0() As Double
        Dim D0() As Double
        Dim Dk() As Double
        ''' <summary>
        ''' Used under a square root in Cal_Neutral, where a negative value gives NaN.
        ''' </summary>
        Dim Taiyo_Nensu As Double
        Dim Ci() As Double
        '
        Dim m_dSum() As Double
        Dim sw_Cmve() As Integer
        ''' <summary>
        ''' Read from the option row or, when that row lacks the field, taken from
        ''' Include.Blgdata.Cal.Keta.
        ''' </summary>
        Dim Marume As Integer
        '    
        Dim sw_Keta_TKK As Integer
        Dim sw_Ky_HkS As Integer   '2010/05/18
        Dim sw_KyAHkS As Integer   '2010/05/18
        Dim sw_Ky_AsS As Integer   '2010/05/18
        '
        Dim lgDp() As Double
        Dim Dp() As Double
        ''' <summary>
        ''' Both switch pairs stay 0 unless the Kk_a row has more than eight fields.
        ''' </summary>
        Dim sw_HkyCl_FB() As Integer
        Dim sw_HkyCl_HR() As Integer

        ''' <summary>
        ''' In the older layout a zero or missing Depd becomes 0.000002 and a zero or missing D_Fd
        ''' becomes 0.02; the newer layout stores them exactly as read.
        ''' </summary>
        Dim Depd() As Double        '2010/06/23
        Dim C_ep() As Double        '2010/06/23
        Dim D_Fd() As Double        '2010/06/23
        Dim C__F() As Double        '2010/06/23
        '
        Public Sub Init()
            ReDim Gm(1, 2)
            ReDim Gf(11, 3)
            ReDim Gi(6)
            ReDim Gb(2, 3)
            ReDim Gcb(1)
            ReDim Gp(1)
            ReDim Gsp(1)
            ReDim KPtn(1)
            ReDim f(1)
            ReDim g(1)
            '
            ReDim sw_min_TK(1)      '2009/07/02
            ReDim sw_max_TK(1)      '2009/07/02
            ReDim sw_HkyCl_FB(1)
            ReDim sw_HkyCl_HR(1)

            ReDim Wlim(1, 1)
            ReDim Epsf(1)
            ReDim Cb_ck(4)
            ReDim Cb_sk(4)
            ReDim Ylim(4)
            ReDim m_dSum(1)
            ReDim sw_Cmve(2)
            ReDim Fcd(2)
            ReDim Fyd(2)
            ReDim Fud(2)
            ReDim Fpcd(2)
            ReDim Fvcd(2)
            ReDim Fwcd(2)
            ReDim Tau(1)
            ReDim sw_Ckvl(1)
            ReDim W_C(1)
            ReDim W_B(1)
            ReDim Bet_e(1)
            ReDim Cb_c(1)
            ReDim Kk_a(1)
            ReDim Clim(1)
            ReDim C0(1)
            ReDim D0(1)
            ReDim Dk(1)
            ReDim Ci(1)
            ReDim lgDp(1)
            ReDim Dp(1)
            '
            ReDim Depd(1)  '2010/06/23
            ReDim C_ep(1)
            ReDim D_Fd(1)
            ReDim C__F(1)
            '
        End Sub
        ''' <summary>
        ''' Works in place on the structure, so it must be called through Khn itself. It must run
        ''' after Read_CalShgn has filled W_B, Gp, Bet_e, Gm, Gcb, Taiyo_Nensu, Cb_c, Cb_sk and
        ''' Cb_ck.
        ''' </summary>
        Public Sub Cal_Neutral()  'KG/CM2
            Dim i As Integer
            Dim wbRate As Double
            '
            For i = 0 To 1
                ' Example: W_B(i) = 50 gives wbRate 0.5 and Alfp = -3.57 + 4.5 = 0.93; with Gp(i)
                ' = 2 that makes Alfk 1.86.
                wbRate = W_B(i) / 100
                Alfp = -3.57 + 9 * wbRate
                Alfk = Gp(i) * Alfp
                Alfd = Alfk * Bet_e(i) * Gm(0, 1)   'C4010,A5221
                ' mdYd grows with the square root of Taiyo_Nensu; a value of 100 contributes a
                ' factor of 10.
                mdYd = Gcb(i) * Alfd * (Taiyo_Nensu) ^ (0.5)
                ' Example: Cb_c 70, Cb_sk 10 and Cb_ck 5 leave Ylim(i) = 55.
                Ylim(i) = Cb_c(i) - Cb_sk(i) - Cb_ck(i)
            Next
            ' Only slots 2 to 4 are written; i = 1 is skipped because slot 1 is the source.
            For i = 1 To 4
                If i <> 1 Then Ylim(i) = Ylim(1)
            Next
        End Sub
    End Structure
    ''' <summary>
    ''' The single shared set of constants that every routine here reads and writes.
    ''' </summary>
    Public Khn As Kihon_List
    '
    Public TKK(12) As Double
    Public KTK(12) As Double
    Public tkA(12) As Double
    '
    Public Sub Set_TKK(ByVal sw As Integer)
        TKK(0) = 6.0 : KTK(0) = 6.35                    '6
        TKK(1) = 10.0 : KTK(1) = 9.53                   '10
        TKK(2) = 13.0 : KTK(2) = 12.7                   '13
        TKK(3) = 16.0 : KTK(3) = 15.9                   '16  
        TKK(4) = 19.0 : KTK(4) = 19.1                   '19
        TKK(5) = 22.0 : KTK(5) = 22.2                   '22
        TKK(6) = 25.0 : KTK(6) = 25.4                   '25
        TKK(7) = 29.0 : KTK(7) = 28.6                   '29
        TKK(8) = 32.0 : KTK(8) = 31.8
        TKK(9) = 35.0 : KTK(9) = 34.9
        TKK(10) = 38.0 : KTK(10) = 38.1
        TKK(11) = 41.0 : KTK(11) = 41.3
        TKK(12) = 51.0 : KTK(12) = 50.8
        Dim i As Integer
        For i = 0 To tkA.Length - 1
            If sw = 0 Then
                ' This is the area of a circle of diameter KTK(i); for 6.35, 6.35 * 6.35 / 4 * π
                ' is about 31.67 before rounding.
                tkA(i) = Marume.rnd455(KTK(i) * KTK(i) / 4.0 * Math.PI, 3, 0)
            Else
                tkA(i) = Marume.Mrm_ykk(KTK(i) * KTK(i) / 4.0 * Math.PI, 4)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the KTK entry whose TKK matches Kei within 0.0001, or 0 when Kei is 0 or nothing
    ''' matches. Set_TKK must have run first.
    ''' </summary>
    Public Function Set_KTK(ByVal Kei As Double) As Double
        '呼び径→(Kei)から→KTKを求める
        If Kei = 0 Then
            Return 0
        Else
            Dim i As Integer
            For i = 0 To TKK.Length - 1
                If Math.Abs(Kei - TKK(i)) < 0.0001 Then Exit For
            Next
            ' When no entry matches, the loop finishes with i = 13, so the function returns 0.
            ' Example: 19 returns 19.1, and 20 returns 0.
            If i < TKK.Length Then Return KTK(i) Else Return 0
        End If
    End Function
    ''' <summary>
    ''' Returns 1 only when the second field of the first line of Cal_Shgn.csv reads as 1001, and 0
    ''' otherwise.
    ''' </summary>
    Public Function Chk_Ver_CalShgn() As Integer
        Try
            Using sR As New IO.StreamReader("Cal_Shgn.csv", System.Text.Encoding.GetEncoding("Shift-JIS"))
                Dim Flds As String()
                Flds = sR.ReadLine.Split(",")
                Dim i1 As Integer
                i1 = CInt(Val(Flds(1)))
                If i1 = 1001 Then
                    Chk_Ver_CalShgn = 1
                Else
                    Chk_Ver_CalShgn = 0
                End If
            End Using
            ' Any error, such as a missing file or a first line with fewer than two fields, is
            ' caught silently and leaves the default result 0.
            Exit Function
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Reads Cal_Shgn.csv, resolved against the current directory, row by row. The order of rows is
    ''' fixed, so each block below consumes exactly its lines, and a row added or removed shifts
    ''' every later read. Returns 0 on success; any failure shows a message box and rethrows.
    ''' </summary>
    Public Function Read_CalShgn() As Integer
        Dim i As Integer, j As Integer, Flds() As String
        Dim kVrs As Integer
        kVrs = Chk_Ver_CalShgn()

        Try
            '
            '**************計算書表示*************
            '計算に必要な定数
            '
            Using sR As New IO.StreamReader("Cal_Shgn.csv", System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' In the newer layout the first line carries the version marker and is skipped
                ' here.
                If kVrs <> 0 Then
                    Flds = sR.ReadLine.Split(",")
                End If
                For i = 0 To 1
                    '各種材料の規格と許容応力度
                    Flds = sR.ReadLine.Split(",")
                    For j = 0 To Flds.Length - 1
                        Khn.Gm(i, j) = Val(Flds(j))
                    Next
                Next
                For i = 0 To 11
                    Flds = sR.ReadLine.Split(",")
                    For j = 0 To Flds.Length - 1
                        Khn.Gf(i, j) = Val(Flds(j))
                    Next
                Next
                'LOAD EFFECT FACTOR  'EXCEL SHT A 511参照
                Flds = sR.ReadLine.Split(",")
                For j = 0 To Flds.Length - 1
                    Khn.Gi(j) = Val(Flds(j))
                Next
                'EFFECTIVE WIDTH OF FLANGE
                For i = 0 To 2
                    Flds = sR.ReadLine.Split(",")
                    For j = 0 To 3
                        Khn.Gb(i, j) = Val(Flds(j))
                    Next
                Next
                '
                Flds = sR.ReadLine.Split(",")
                ' Val turns the text into a Double, and non-numeric text gives 0. Assigning the
                ' result to an Integer field rounds it to a whole number.
                Khn.S_Sekkei = Val(Flds(0))
                Khn.KPtn(0) = Val(Flds(1))
                Khn.KPtn(1) = Val(Flds(2))
                '
                Flds = sR.ReadLine.Split(",")
                Khn.Eck = Val(Flds(0))
                Khn.Ess = Val(Flds(1))
                Khn.Fck = Val(Flds(2))
                Khn.Fuk = Val(Flds(3))
                Khn.Fyk = Val(Flds(4))
                Khn.SGsa = Val(Flds(5))
                '
                Flds = sR.ReadLine.Split(",")
                Khn.H_Atsu = Val(Flds(0))
                Khn.Jiju = Val(Flds(1))      '2012/01/24
                Khn.H_Jiju = Val(Flds(2))      '2012/01/24
                Khn.sw_min_TK(0) = Val(Flds(3))

                Khn.sw_min_TK(1) = Val(Flds(4))

                Khn.sw_max_TK(0) = Val(Flds(5))

                Khn.sw_max_TK(1) = Val(Flds(6))
                '
                Flds = sR.ReadLine.Split(",")
                Khn.sw_yat = Val(Flds(0))
                Khn.sw_ycl = Val(Flds(1))
                Khn.sw_zcl = Val(Flds(2))
                Khn.wm = Val(Flds(3))
                Khn.hm = Val(Flds(4))
                Khn.Qu = Val(Flds(5))
                Khn.sw_Ky_Yat = Val(Flds(6)) '追加  2010/09/01
                Khn.sw_Ky_Knn = Val(Flds(7)) '追加  2010/09/01
                Khn.sw_Ky_Sgn = Val(Flds(8)) '追加  2010/09/02
                '
                '
                Khn.sw_Keta_TKK = 0
                Khn.sw_Ky_HkS = 0
                Khn.sw_Ky_Sdn = 0   '2013/06/05

                Khn.sw_Cal_As = 0   '2018/03/26 追加 0=梁計算では断面積を計算、1=梁計算でAs値をそのまま取得して計算
                Khn.sw_KyAHkS = 1   ' 2011/02/23   With Hosoukin.Asu
                Khn.sw_Ky_AsS = 1  '　2011/12/29
                ' The branches run from the longest row to the shortest. A row of 17 or more
                ' fields supplies fields 9 to 16, except field 14.
                If Flds.Length > 16 Then       '16
                    Khn.sw_Keta_TKK = Val(Flds(10))
                    Khn.Marume = Val(Flds(11))      '2009/05/16
                    Khn.sw_Ky_HkS = Val(Flds(9))
                    Khn.sw_Ky_Sdn = Val(Flds(12)) '2013/06/05
                    Khn.sw_Cal_As = Val(Flds(13)) '2018/03/26
                    Khn.sw_KyAHkS = Val(Flds(15))
                    Khn.sw_Ky_AsS = Val(Flds(16)) '　2011/12/29
                ElseIf Flds.Length > 15 Then     '14
                    Khn.sw_Keta_TKK = Val(Flds(10))
                    Khn.Marume = Val(Flds(11))      '2009/05/16
                    Khn.sw_Ky_HkS = Val(Flds(9))    '2010/05/18
                    Khn.sw_Ky_Sdn = Val(Flds(12))   '2013/06/05
                    Khn.sw_Cal_As = Val(Flds(13)) '2018/03/26
                    Khn.sw_KyAHkS = Val(Flds(15))   '2010/05/18
                ElseIf Flds.Length > 13 Then     '14
                    Khn.sw_Keta_TKK = Val(Flds(10))
                    Khn.Marume = Val(Flds(11))      '2009/05/16
                    Khn.sw_Ky_HkS = Val(Flds(9))    '2010/05/18
                    Khn.sw_Ky_Sdn = Val(Flds(12))   '2013/06/05
                    Khn.sw_Cal_As = Val(Flds(13)) '2018/03/26
                    If Khn.sw_Ky_HkS = 0 Then
                        Khn.sw_KyAHkS = 1   '2010/05/18
                    Else
                        Khn.sw_KyAHkS = 0
                    End If
                ElseIf Flds.Length > 12 Then     '13
                    Khn.sw_Keta_TKK = Val(Flds(10))
                    Khn.Marume = Val(Flds(11))      '2009/05/16
                    Khn.sw_Ky_HkS = Val(Flds(9))    '2010/05/18
                    Khn.sw_Ky_Sdn = Val(Flds(12))   '2013/06/05
                    If Khn.sw_Ky_HkS = 0 Then
                        Khn.sw_KyAHkS = 1   '2010/05/18
                    Else
                        Khn.sw_KyAHkS = 0
                    End If
                ElseIf Flds.Length > 11 Then     '12
                    Khn.sw_Keta_TKK = Val(Flds(10))
                    Khn.Marume = Val(Flds(11))      '2009/05/16
                    Khn.sw_Ky_HkS = Val(Flds(9))    '2010/05/18
                    If Khn.sw_Ky_HkS = 0 Then
                        Khn.sw_KyAHkS = 1   '2010/05/18
                    Else
                        Khn.sw_KyAHkS = 0
                    End If
                ElseIf Flds.Length > 9 Then      '10
                    Khn.sw_Keta_TKK = Val(Flds(9)) '2009/12/25
                    If Flds.Length > 10 Then Khn.Marume = Val(Flds(10)) Else Khn.Marume = Include.Blgdata.Cal.Keta '2009/05/16

                Else
                    Khn.Marume = Include.Blgdata.Cal.Keta '2014/01/07
                End If
                ' Must follow the branches above, since the areas depend on the sw_Cal_As just
                ' read.
                Set_TKK(Khn.sw_Cal_As)   ''2009/12/25
                '
                'A620

                Flds = sR.ReadLine.Split(",")
                Khn.SW_Wlim = Val(Flds(0))
                Khn.sw_Cal_TK = Val(Flds(1))  '2009/07/02
                Khn.sw_STK = Val(Flds(2))
                Khn.sw_EDT_HR = Val(Flds(3))
                Khn.m_dk2 = Val(Flds(4))
                Khn.sw_TK_KBR = Val(Flds(8))
                Khn.sw_SelKBR = Val(Flds(9))
                Khn.sw_KBR_mx = Val(Flds(10))
                '
                Flds = sR.ReadLine.Split(",")
                Khn.Wlim(0, 0) = Val(Flds(0))
                Khn.Wlim(0, 1) = Val(Flds(1))
                Khn.Wlim(1, 0) = Val(Flds(2))
                Khn.Wlim(1, 1) = Val(Flds(3))
                Khn.Epsf(0) = Val(Flds(4))
                Khn.Epsf(1) = Val(Flds(5))
                Khn.m_dTKsg = Val(Flds(6))
                If Flds.Length > 7 Then
                    Khn.k2_mrm = Val(Flds(7))
                    If Flds.Length > 8 Then Khn.k3_mrm = Val(Flds(8)) Else Khn.k3_mrm = 0
                Else
                    Khn.k2_mrm = 0
                    Khn.k3_mrm = 0
                End If
                '''''''''''''''''''modify 表示と入力を一つに 2009/03/19
                '
                Flds = sR.ReadLine.Split(",")
                ' The newer layout has a separate second sw_Ckvl field, which moves sw_DDcl from
                ' field 3 to field 4.
                If kVrs <> 0 Then
                    Khn.sw_NCal = Val(Flds(0))
                    Khn.sw_DKcl = Val(Flds(1))
                    Khn.sw_Ckvl(0) = Val(Flds(2))
                    Khn.sw_Ckvl(1) = Val(Flds(3))
                    Khn.sw_DDcl = Val(Flds(4))
                Else
                    Khn.sw_NCal = Val(Flds(0)) '2014/01/20
                    Khn.sw_DKcl = Val(Flds(1))
                    Khn.sw_Ckvl(0) = Val(Flds(2))
                    Khn.sw_Ckvl(1) = Khn.sw_Ckvl(0)
                    Khn.sw_DDcl = Val(Flds(3))
                End If
                '
                Flds = sR.ReadLine.Split(",")
                ' Newer layout: fields 0-4 and 5-9 are the two side groups of five, followed by
                ' two fields each for Cb_ck, Cb_sk and W_B.
                If kVrs <> 0 Then
                    For i = 0 To 1
                        Khn.W_C(i) = Val(Flds(0 + i * 5))
                        Khn.Gcb(i) = Val(Flds(1 + i * 5))
                        Khn.Bet_e(i) = Val(Flds(2 + i * 5))
                        Khn.Gp(i) = Val(Flds(3 + i * 5))
                        Khn.Cb_c(i) = Val(Flds(4 + i * 5))
                        Khn.Cb_ck(i) = Val(Flds(10 + i))
                        Khn.Cb_sk(i) = Val(Flds(12 + i))
                        Khn.W_B(i) = Val(Flds(14 + i)) '2009/06/22
                    Next
                    For i = 1 To 4
                        ' Both assignments belong to the single-line If, so slot 1 itself is never
                        ' rewritten.
                        If i <> 1 Then Khn.Cb_ck(i) = Khn.Cb_ck(1) : Khn.Cb_sk(i) = Khn.Cb_sk(1)
                    Next
                Else
                    ' Older layout: one group of five serves both sides, and fields 5 to 9 fill
                    ' all five Cb_ck slots.
                    For i = 0 To 1
                        Khn.W_C(i) = Val(Flds(0))
                        Khn.Gcb(i) = Val(Flds(1))
                        Khn.Bet_e(i) = Val(Flds(2))
                        Khn.Gp(i) = Val(Flds(3))
                        Khn.Cb_c(i) = Val(Flds(4))
                    Next
                    Khn.Cb_ck(0) = Val(Flds(5))
                    Khn.Cb_ck(1) = Val(Flds(6))
                    Khn.Cb_ck(2) = Val(Flds(7))
                    Khn.Cb_ck(3) = Val(Flds(8))
                    Khn.Cb_ck(4) = Val(Flds(9))
                    For i = 0 To 4
                        Khn.Cb_ck(i) = Val(Flds(5 + i)) '2009/07/29
                        If Flds.Length > 10 Then
                            Khn.Cb_sk(i) = Val(Flds(10 + i)) '2009/07/29
                        Else
                            Khn.Cb_sk(i) = 0 '2009/07/29
                        End If
                    Next
                    ' Without a 16th field, W_B falls back to W_C for each side.
                    For i = 0 To 1
                        If Flds.Length > 15 Then
                            Khn.W_B(i) = Val(Flds(15))
                        Else
                            Khn.W_B(i) = Khn.W_C(i) '2009/06/22
                        End If
                    Next
                End If
                '
                Flds = sR.ReadLine.Split(",")
                ' The newer layout interleaves Kk_a and Gsp per side in fields 0-3, with Gcl in
                ' field 4. The older one shares fields 0 and 1 between the sides and puts Gcl in
                ' field 2.
                If kVrs <> 0 Then
                    For i = 0 To 1
                        Khn.Kk_a(i) = Val(Flds(0 + i * 2))
                        Khn.Gsp(i) = Val(Flds(1 + i * 2))
                    Next
                    Khn.Gcl = Val(Flds(4))
                Else
                    For i = 0 To 1
                        Khn.Kk_a(i) = Val(Flds(0))
                        Khn.Gsp(i) = Val(Flds(1))
                    Next
                    Khn.Gcl = Val(Flds(2))
                End If
                ' This check applies to both layouts. With more than 8 fields, the switches come
                ' from fields 5 to 8.
                If Flds.Length > 8 Then
                    Khn.sw_HkyCl_FB(0) = Val(Flds(5))
                    Khn.sw_HkyCl_FB(1) = Val(Flds(6))
                    Khn.sw_HkyCl_HR(0) = Val(Flds(7))
                    Khn.sw_HkyCl_HR(1) = Val(Flds(8))
                Else
                    Khn.sw_HkyCl_FB(0) = 0
                    Khn.sw_HkyCl_FB(1) = 0
                    Khn.sw_HkyCl_HR(0) = 0
                    Khn.sw_HkyCl_HR(1) = 0
                End If
                '*** CRACK LIMIT
                Flds = sR.ReadLine.Split(",")
                ' Newer layout: two groups of four for Clim, C0, Dk and D0, then Taiyo_Nensu in
                ' field 8, then two groups of five starting at field 9.
                If kVrs <> 0 Then
                    For i = 0 To 1
                        Khn.Clim(i) = Val(Flds(0 + i * 4))
                        Khn.C0(i) = Val(Flds(1 + i * 4))
                        Khn.Dk(i) = Val(Flds(2 + i * 4))
                        Khn.D0(i) = Val(Flds(3 + i * 4))
                    Next
                    Khn.Taiyo_Nensu = Val(Flds(8))
                    For i = 0 To 1
                        Khn.C_ep(i) = Val(Flds(9 + i * 5))
                        Khn.C__F(i) = Val(Flds(10 + i * 5))
                        Khn.Depd(i) = Val(Flds(11 + i * 5))
                        Khn.D_Fd(i) = Val(Flds(12 + i * 5))
                        Khn.Ci(i) = Val(Flds(13 + i * 5))
                    Next
                Else
                    ' Older layout: the same fields serve both sides, Taiyo_Nensu sits in field 4,
                    ' and the later fields are optional.
                    Khn.Taiyo_Nensu = Val(Flds(4))
                    For i = 0 To 1
                        Khn.Clim(i) = Val(Flds(0)) '変わりようない
                        Khn.C0(i) = Val(Flds(1))
                        Khn.Dk(i) = Val(Flds(2))
                        Khn.D0(i) = Val(Flds(3))
                        If Flds.Length > 5 Then
                            Khn.C_ep(i) = Val(Flds(5)) '2013/03/01
                            Khn.C__F(i) = Val(Flds(6)) '2013/03/01
                            Khn.Depd(i) = Val(Flds(7)) '2010/06/23
                            Khn.D_Fd(i) = Val(Flds(8)) '2010/06/23
                            ' A zero read from the file is replaced by the same default used when
                            ' the fields are absent.
                            If Khn.Depd(i) = 0.0 Then Khn.Depd(i) = 0.000002
                            If Khn.D_Fd(i) = 0.0 Then Khn.D_Fd(i) = 0.02
                        Else
                            Khn.C_ep(i) = 0.0  '2013/03/01
                            Khn.C__F(i) = 0.0  '2013/03/01
                            Khn.Depd(i) = 0.000002
                            Khn.D_Fd(i) = 0.02
                        End If
                        ' Ci needs a tenth field; otherwise it is 0.
                        If Flds.Length > 9 Then
                            Khn.Ci(i) = Val(Flds(9))
                        Else
                            Khn.Ci(i) = 0.0
                        End If
                    Next
                End If

                '
                Flds = sR.ReadLine.Split(",")
                Khn.m_dSum(0) = Val(Flds(0))
                Khn.m_dSum(1) = Val(Flds(1))

                Khn.sw_Cmve(0) = Val(Flds(2))
                Khn.sw_Cmve(1) = Val(Flds(3))
                Khn.sw_Cmve(2) = Val(Flds(4))
                '
                For i = 0 To 2
                    Flds = sR.ReadLine.Split(",")
                    Khn.Fcd(i) = Val(Flds(0))
                    Khn.Fyd(i) = Val(Flds(1))
                    Khn.Fud(i) = Val(Flds(2))
                    Khn.Fpcd(i) = Val(Flds(3))
                    Khn.Fvcd(i) = Val(Flds(4))
                    Khn.Fwcd(i) = Val(Flds(5))
                Next
                '
                Flds = sR.ReadLine.Split(",")
                Khn.Fwyd = Val(Flds(0))
                Khn.Ne = Val(Flds(1))
                '
                '
                Flds = sR.ReadLine.Split(",")
                ' Overwrites the SGsa read earlier from the Eck row.
                Khn.SGsa = Val(Flds(0))
                Khn.Sgca = Val(Flds(1))
                Khn.Tuca = Val(Flds(2))
                Khn.Tau(0) = Val(Flds(3))
                Khn.Tau(1) = Val(Flds(4))
                sR.Close()
            End Using
        Catch ex As Exception
            ' Running past the end of the file makes ReadLine return Nothing and Split fail, which
            ' lands here along with any parse or index error. The caller still receives the
            ' exception after the message.
            MsgBox("計算が正常に実行されておりません", MsgBoxStyle.Critical, "注意")
            Throw ex '2013/01/24   追加　エラーメッセージが不足
        End Try
        Return 0
    End Function
    '
    '
    Public Function Read_EDT_HR() As Integer
        Try
            Dim Flds() As String
            Using sR As New IO.StreamReader("SW_EDT_HR.csv", System.Text.Encoding.GetEncoding("Shift-JIS"))
                Flds = sR.ReadLine.Split(",")
                Khn.sw_EDT_HR = Val(Flds(0))
                sR.Close()
            End Using
        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function
    ''' <summary>
    ''' Overwrites SW_EDT_HR.csv rather than appending, writing the value that Read_EDT_HR reads
    ''' back. Returns 1 on any write error.
    ''' </summary>
    Public Function Print_EDT_HR() As Integer '2008/11/10
        Try
            Dim STR As String
            Using sW As New IO.StreamWriter("SW_EDT_HR.csv", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' Format "0" writes a whole number, matching the single integer field Read_EDT_HR
                ' parses.
                STR = Format$(Khn.sw_EDT_HR, "0")
                sW.WriteLine(STR)
                sW.Close()
            End Using
        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function
    '
    '
    '
    Public Sub Set_PdKetaMarume(ByRef A As Double, ByRef B As Double, ByVal p As Double) '2010/05/11 add
        '
        Dim a1 As Double
        ' Rounds B in place, and A to the same precision p. If the rounded values differ by at
        ' least 0.001, A takes its rounded value. Otherwise A is moved 0.001 off its rounded
        ' value, toward the side where the unrounded A lay. If A was already exact, it is left as
        ' rounded.
        a1 = A
        B = Marume.rnd455(B, p)
        a1 = Marume.rnd455(a1, p)
        ' Example: if A = 1.254 and B = 1.246 both round to 1.25, then A - a1 is 0.004 > 0, so A
        ' becomes 1.251 while B stays 1.25.
        If Math.Abs(B - a1) >= 0.001 Then
            A = a1
        ElseIf A - a1 > 0.0 Then
            A = a1 + 0.001
        ElseIf A - a1 < 0.0 Then
            A = a1 - 0.001
        ElseIf A - a1 = 0.0 Then
            A = a1
        End If
    End Sub
End Module
