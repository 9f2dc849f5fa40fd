' Holds shared strut data as module-level structures, each with an Init that sizes its arrays and
' a Copy that duplicates another instance. Strut_Data nests two Sayakan_Data entries and one
' Fusyoku, Strut_Sgn_Data keeps a 1-based list of Strut_Data, and Sanbashi_Strut_Data keeps a list
' of Strut_Sgn_Data. These are value types whose array members are references, so plain assignment
' would leave two instances sharing the same arrays. Copy clones each array instead. Init must run
' on a source before its arrays are cloned, since cloning an unset array throws.
Imports System.Math


Module Include_PST

    Public STNF As Integer = 0
    Public MAXST As Integer = 50
    Public PSTNum(1) As Integer
    Public PST_FLG As Integer = 0
    ''' <summary>
    ''' KST, CST, STD, STC and STI start with unallocated arrays, so Init has to run before their
    ''' members are indexed.
    ''' </summary>
    Public KST As Sanbashi_Strut_Data
    Public CST As Sanbashi_Strut_Data
    Public PST_dmy_Fsk As Fusyoku
    Public ST_Nm As Integer
    Public STD As Strut_Data
    Public STC As Strut_Data
    Public STI As Strut_Data

    Public Structure Strut_Data
        Dim Kui_Nb() As Integer
        Dim P_Hyko() As Double                  '鉛直交線と杭の交点
        Dim Kei As Double                       '杭径
        Dim Atsu As Double
        Dim Kzi As Integer
        Dim ktlog As Integer
        Dim P_KtgJ() As Integer               '隣合う２本の杭
        Dim E() As Double                       'せん断抵抗力
        Dim W() As Double                       '杭パネルゾーン
        Dim Sykn() As Sayakan_Data
        Dim Fsk As Fusyoku

        ''' <summary>
        ''' With sw = 0 the arrays are created afresh and zero-filled. Any other sw resizes them to
        ''' the same bounds with ReDim Preserve and keeps existing elements. Kui_Nb, P_Hyko, P_KtgJ
        ''' and Sykn get two elements, and E and W get three.
        ''' </summary>
        Sub Init(ByVal sw As Integer)
            Dim i As Integer
            If sw = 0 Then
                ReDim Kui_Nb(1)
                ReDim P_Hyko(1)
                ReDim P_KtgJ(1)
                ReDim E(2)
                ReDim W(2)
                ReDim Sykn(1)
            Else
                ReDim Preserve Kui_Nb(1)
                ReDim Preserve P_Hyko(1)
                ReDim Preserve P_KtgJ(1)
                ReDim Preserve E(2)
                ReDim Preserve W(2)
                ReDim Preserve Sykn(1)
            End If
            For i = 0 To 1
                Sykn(i).Init(sw)
            Next i
            Fsk.Init(sw)
        End Sub

        Public Sub Copy(ByVal mST As Strut_Data)

            Kui_Nb = mST.Kui_Nb.Clone
            P_Hyko = mST.P_Hyko.Clone
            Kei = mST.Kei
            Atsu = mST.Atsu
            Kzi = mST.Kzi
            ktlog = mST.ktlog
            P_KtgJ = mST.P_KtgJ.Clone
            E = mST.E.Clone
            W = mST.W.Clone

            ' Sykn is recreated with two entries before it is filled, so the source must also hold
            ' at least two.
            ReDim Sykn(1)
            For i = 0 To Sykn.Length - 1
                Sykn(i).Copy(mST.Sykn(i))
            Next i

            Fsk.Copy(mST.Fsk)


        End Sub

    End Structure

    Public Structure Sayakan_Data
        Dim FLG As Integer                              '0:登録なし 1:隣合う杭間(雄鞘管) 2:中杭(雌鞘管)
        Dim P_Hyko() As Double                          '鉛直交線と杭の交点
        Dim Kei As Double                               '杭径
        Dim Atsu As Double
        Dim Kzi As Integer
        Dim Juten As Integer

        Sub Init(ByVal sw As Integer)
            If sw = 0 Then
                ReDim P_Hyko(1)
            Else
                ReDim Preserve P_Hyko(1)
            End If
        End Sub

        Public Sub Copy(ByVal mST As Sayakan_Data)

            FLG = mST.FLG
            P_Hyko = mST.P_Hyko.Clone
            Kei = mST.Kei
            Atsu = mST.Atsu
            Kzi = mST.Kzi
            Juten = mST.Juten

        End Sub
    End Structure

    Public Structure Strut_Sgn_Data
        Dim Stt() As Strut_Data
        Dim Num As Integer
        Sub Init()
            Num = 0
        End Sub
        Public Sub Copy(ByVal mSt As Strut_Sgn_Data)
            Num = mSt.Num
            ReDim Stt(Num)
            ' Stt is used from index 1, so element 0 stays unset. With Num = 0 nothing is copied
            ' and Stt holds one empty entry. Each entry is initialised before it is overwritten
            ' from the source.
            For i = 1 To Num
                Stt(i).Init(0)
                Stt(i).Copy(mSt.Stt(i))

            Next i

        End Sub
    End Structure

    Public Structure Sanbashi_Strut_Data
        Dim PST() As Strut_Sgn_Data
        Dim sw_cpy_PST As Integer
        Dim Nm_cpy_PST As Integer
        Sub Init()
            ' PST starts with a single entry whose Num is reset to zero; that entry's Stt stays
            ' unallocated.
            ReDim PST(0)
            For i = 0 To PST.Length - 1
                PST(i).Init()
            Next i
        End Sub
    End Structure

End Module
