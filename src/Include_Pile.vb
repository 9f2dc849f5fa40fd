' Declares the shared pile data: module-level arrays of pile records and counters, plus the
' structures that make up one pile record. Pile_Shgn_Data gathers one pile's position, section
' (KuiSun), reinforcement (Hokyo), construction values (KuiSeko), two Fusyoku entries and ground
' layers (Doshitsu). Set_Pile_Array sizes the nested arrays through each part's Init. The
' Copy_Pile_* methods then copy one part at a time from another record, cloning arrays so the
' copied arrays are not shared. The Init methods that take sw follow one rule: sw = 0 resets
' values and creates fresh arrays, and any other sw keeps existing contents while fixing the array
' bounds.
Imports System.Math


Module Include_Pile

    Public DmnNum As Integer


    ''' <summary>
    ''' Pile, PKui and CKui are declared without bounds and must be sized before any element is
    ''' used.
    ''' </summary>
    Public Pile() As PileData
    Public PKui() As Pile_Shgn_Data
    Public CKui() As PileData

    Public Pil_Tab As String
    Public Cmb_gmk As Integer
    Public Pil_Ret As Integer

    ''' <summary>
    ''' KuHNum, kuiNum, KuH_Mj and Kui_Mj have five elements (0 to 4), and K_Moji has two.
    ''' </summary>
    Public KuHNum(4) As Integer
    Public kuiNum(4) As Integer
    Public KuH_Mj(4) As String
    Public Kui_Mj(4) As String
    Public K_Moji(1) As String

    ''' <summary>
    ''' Das and the four KentoPos arrays stay unsized until a caller ReDims them.
    ''' </summary>
    Public Das() As KPos_List
    Public HoHP() As KentoPos '検討用変数
    Public HoTP() As KentoPos
    Public zkHoHP() As KentoPos
    Public zkHoTP() As KentoPos

    Public CpLst() As Integer

    ''' <summary>
    ''' Each KRow entry is a full pile record and needs Set_Pile_Array before its parts are indexed
    ''' or copied.
    ''' </summary>
    Public Structure PileData
        Dim KRow() As Pile_Shgn_Data
    End Structure

    Public Structure Pile_Shgn_Data
        Dim Hnt As Integer
        Dim X0 As Double
        Dim Y0 As Double
        Dim Z0 As Double
        Dim Kui As KuiSun
        Dim Hky As Hokyo
        Dim Seko As KuiSeko
        Dim Fsk() As Fusyoku
        Dim Doso As Doshitsu

        ''' <summary>
        ''' Fsk is always resized with Preserve to two entries, whatever sw is, so earlier Fusyoku
        ''' data survives. sw is then passed to each part's Init to decide whether that part is
        ''' reset.
        ''' </summary>
        Sub Set_Pile_Array(ByVal sw As Integer)
            ReDim Preserve Fsk(1)
            Fsk(0).Init(sw)
            Fsk(1).Init(sw)
            Kui.Init(sw)
            Hky.Init(sw)
            Seko.Init(sw)
            Doso.Init(sw)
        End Sub

        ''' <summary>
        ''' Both records must already hold two Fsk entries, normally from Set_Pile_Array. Each entry
        ''' is copied through Fusyoku.Copy.
        ''' </summary>
        Sub Copy_Pile_FskData(ByVal mPil As Pile_Shgn_Data)
            Dim i As Integer
            For i = 0 To 1
                Fsk(i).Copy(mPil.Fsk(i))
            Next i

        End Sub

        ''' <summary>
        ''' Scalars are assigned and arrays cloned. Kuisyu, Ume_Len, Teigen and Tochcy are not
        ''' copied, so the target keeps its own values for them. Every source array listed here must
        ''' be allocated, because cloning an unset array throws.
        ''' </summary>
        Sub Copy_Pile_KuiData(ByVal mPil As Pile_Shgn_Data)

            Kui.kui = mPil.Kui.kui.Clone
            Kui.Atsusa = mPil.Kui.Atsusa.Clone
            Kui.length = mPil.Kui.length
            Kui.Keisya = mPil.Kui.Keisya
            Kui.Ktlog = mPil.Kui.Ktlog
            Kui.Kuikei = mPil.Kui.Kuikei
            Kui.HenkaPos = mPil.Kui.HenkaPos
            Kui.sw_JCl = mPil.Kui.sw_JCl
            Kui.P_Jiju = mPil.Kui.P_Jiju
            Kui.m_dEss = mPil.Kui.m_dEss
            Kui.m_dEjt = mPil.Kui.m_dEjt
            Kui.W_Jiju = mPil.Kui.W_Jiju
            Kui.J_Jiju = mPil.Kui.J_Jiju
            Kui.Jtn_N = mPil.Kui.Jtn_N
            Kui.JtnHyoko = mPil.Kui.JtnHyoko.Clone
            Kui.Jtn_Hnti = mPil.Kui.Jtn_Hnti.Clone

            Kui.Tgtsw = mPil.Kui.Tgtsw
            Kui.Tgt_N = mPil.Kui.Tgt_N
            Kui.Tgt_Hyok = mPil.Kui.Tgt_Hyok.Clone
            Kui.Tgt_Kuik = mPil.Kui.Tgt_Kuik.Clone
            Kui.Tgt_Atsu = mPil.Kui.Tgt_Atsu.Clone
            Kui.Tgt_Kuis = mPil.Kui.Tgt_Kuis.Clone
            Kui.Tgt_Tegn = mPil.Kui.Tgt_Tegn.Clone

        End Sub

        ''' <summary>
        ''' Copies every Hokyo member and clones Hyoko, so the two records hold separate position
        ''' arrays.
        ''' </summary>
        Sub Copy_Pile_HkyData(ByVal mPil As Pile_Shgn_Data)

            Hky.sw_Hokyo = mPil.Hky.sw_Hokyo
            Hky.Hyoko = mPil.Hky.Hyoko.Clone
            Hky.Atsu_C = mPil.Hky.Atsu_C
            Hky.Atsu_S = mPil.Hky.Atsu_S
            Hky.m_dEss = mPil.Hky.m_dEss
            Hky.H_Jiju = mPil.Hky.H_Jiju
            Hky.sw_Kei_S = mPil.Hky.sw_Kei_S
            Hky.KuiKei_S = mPil.Hky.KuiKei_S

        End Sub
        ''' <summary>
        ''' All four KuiSeko arrays are cloned, so later edits to either record stay local.
        ''' </summary>
        Sub Copy_Pile_SekData(ByVal mPil As Pile_Shgn_Data)

            Seko.p = mPil.Seko.p.Clone
            Seko.q = mPil.Seko.q.Clone
            Seko.r = mPil.Seko.r.Clone
            Seko.s = mPil.Seko.s.Clone

        End Sub

        ''' <summary>
        ''' Np and the layer arrays are copied. SijiSW, Syumen, Gnm, fai and Dlt keep whatever the
        ''' target already had.
        ''' </summary>
        Sub Copy_Pile_DsoData(ByVal mPil As Pile_Shgn_Data)

            Doso.Np = mPil.Doso.Np
            Doso.Hyoko = mPil.Doso.Hyoko.Clone
            Doso.C0 = mPil.Doso.C0.Clone
            Doso.CKjun = mPil.Doso.CKjun.Clone
            Doso.kz = mPil.Doso.kz.Clone
            Doso.khCal = mPil.Doso.khCal.Clone
            Doso.N0 = mPil.Doso.N0.Clone
            Doso.KH = mPil.Doso.KH.Clone
            Doso.E0 = mPil.Doso.E0.Clone

        End Sub


    End Structure

    Public Structure Fusyoku
        Dim Np As Integer               '段数
        Dim StLv() As Double            '基礎天端
        Dim LvMj() As String            '基礎部材名称
        Dim LvHe() As Double            '基礎部材上端の高さ
        Dim LvSW() As Integer           'フーチング上端0/下端1
        Dim DVal() As Double            '基礎伝達高さ
        Dim Bosk() As Integer           '段数毎フーチングサイズ設定 0:自動 1:指定 
        Dim FkSr() As Double            '推進方向幅（変化後幅）
        Dim X() As Double               '推進方向幅（y1>0の時 杭中心-min(方向幅1,2)
        Dim Y() As Double               '直角方向幅(x1>0の時 杭中心-min(直角方向幅1,2)

        ''' <summary>
        ''' Every array gets nine elements, indexes 0 to 8. Np is only reset when sw = 0.
        ''' </summary>
        Sub Init(ByVal sw As Integer)
            If sw = 0 Then
                Np = 0
                ReDim StLv(8)
                ReDim LvMj(8)
                ReDim LvHe(8)
                ReDim LvSW(8)
                ReDim DVal(8)
                ReDim Bosk(8)

                ReDim FkSr(8)
                ReDim X(8)
                ReDim Y(8)

            Else
                ReDim Preserve StLv(8)
                ReDim Preserve LvMj(8)
                ReDim Preserve LvHe(8)
                ReDim Preserve LvSW(8)
                ReDim Preserve DVal(8)
                ReDim Preserve Bosk(8)

                ReDim Preserve FkSr(8)
                ReDim Preserve X(8)
                ReDim Preserve Y(8)
            End If

        End Sub

        ''' <summary>
        ''' Only Np, Bosk, DVal, LvHe and LvSW are taken from the source. StLv, LvMj, FkSr, X and Y
        ''' keep the target's own contents.
        ''' </summary>
        Public Sub Copy(ByVal mFsk As Fusyoku)

            Np = mFsk.Np
            Bosk = mFsk.Bosk.Clone
            DVal = mFsk.DVal.Clone
            LvHe = mFsk.LvHe.Clone
            LvSW = mFsk.LvSW.Clone

        End Sub


    End Structure

    Public Structure KuiSun
        Dim Kuisyu() As String          '0=基礎 1=上部
        Dim kui() As Integer            '0=PHC杭 1=HYC杭 2=SC杭 3=RC杭
        Dim length As Double            '杭長さ
        Dim Ume_Len As Double           '埋長さ
        Dim Keisya As Double            '杭径
        Dim Kuikei As Double            '杭条件（クラック時Σd,終局時Σd）
        Dim Atsusa() As Double          '杭壁厚さ　
        Dim HenkaPos As Double          'クラックによる挙動変化位置＝変動荷重分布モデル

        'm_s:n-2計算用データを格納
        Dim Teigen As Double            'n-2時の杭定着長さ
        Dim Tochcy As Double            'n-2時の杭先端根入れ長さ
        Dim m_dEss As Double
        Dim W_Jiju As Double            '自由長さ

        Dim Ktlog As Integer            '杭種類（鋼管コンクリート杭と鋼管杭の区分）

        Dim sw_JCl As Integer           '0):クリアランスと自由長さ比較 1):L2 < Wjiju
        Dim P_Jiju As Double            'パネル計算用自由長
        Dim J_Jiju As Double            '杭のジベル検討用自由長
        Dim Jtn_N As Integer            'ジベル位置数
        Dim JtnHyoko() As Double        '先端からのジベル位置表皮量
        Dim Jtn_Hnti() As Integer       '先端からのジベル位置杭本数

        Dim m_dEjt As Double            'ジベルからの杭先端長さ
        Dim Tgtsw As Integer            '0:昇順 -1:降順 1:昇順 ソート済
        Dim Tgt_N As Integer            'ジベル数
        Dim Tgt_Hyok() As Double        '劣化を考慮したジベル位置表皮量
        Dim Tgt_Kuik() As Double        '劣化を考慮したジベル位置杭経
        Dim Tgt_Atsu() As Double        '劣化を考慮したジベル位置杭厚
        Dim Tgt_Kuis() As Integer
        Dim Tgt_Tegn() As Double        '各ジベル自由長

        ''' <summary>
        ''' With sw = 0, all scalar members except Teigen and Tochcy go back to zero. Kuisyu, kui
        ''' and Atsusa get two elements, the two Jtn arrays 21 and the five Tgt arrays 11. Any other
        ''' sw leaves the scalars untouched and only fixes those bounds.
        ''' </summary>
        Sub Init(ByVal sw As Integer)
            If sw = 0 Then

                ReDim Kuisyu(1)
                ReDim kui(1)
                ReDim Atsusa(1)

                length = 0
                Ume_Len = 0
                Keisya = 0
                Kuikei = 0
                HenkaPos = 0
                m_dEss = 0
                W_Jiju = 0
                Ktlog = 0
                P_Jiju = 0
                J_Jiju = 0
                Jtn_N = 0
                m_dEjt = 0
                Tgtsw = 0
                Tgt_N = 0

                ReDim JtnHyoko(20)
                ReDim Jtn_Hnti(20)
                ReDim Tgt_Hyok(10)
                ReDim Tgt_Kuik(10)
                ReDim Tgt_Atsu(10)
                ReDim Tgt_Kuis(10)
                ReDim Tgt_Tegn(10)

            Else

                ReDim Preserve Kuisyu(1)
                ReDim Preserve kui(1)
                ReDim Preserve Atsusa(1)
                ReDim Preserve JtnHyoko(20)
                ReDim Preserve Jtn_Hnti(20)
                ReDim Preserve Tgt_Hyok(10)
                ReDim Preserve Tgt_Kuik(10)
                ReDim Preserve Tgt_Atsu(10)
                ReDim Preserve Tgt_Kuis(10)
                ReDim Preserve Tgt_Tegn(10)

            End If
        End Sub

    End Structure

    Public Structure Hokyo
        Dim sw_Hokyo As Integer         '0=補強なし 1=補強あり
        Dim Hyoko() As Double           '補強位置
        Dim Atsu_C As Double
        Dim Atsu_S As Double
        Dim m_dEss As Double
        Dim H_Jiju As Double            '補強上部自由長さ
        Dim sw_Kei_S As Integer         '0=補強杭径で再計算 1=母杭径で再計算
        Dim KuiKei_S As Double          '補強後の杭径

        ''' <summary>
        ''' sw = 0 clears every scalar and makes a two-element Hyoko. Otherwise only Hyoko's bound
        ''' is fixed and its values are kept.
        ''' </summary>
        Sub Init(ByVal sw As Integer)
            If sw = 0 Then
                sw_Hokyo = 0
                Atsu_C = 0
                Atsu_S = 0
                m_dEss = 0
                H_Jiju = 0
                sw_Kei_S = 0
                KuiKei_S = 0
                ReDim Hyoko(1)
            Else
                ReDim Preserve Hyoko(1)
            End If
        End Sub
    End Structure

    Public Structure KuiSeko
        Dim p() As Double           '上部工と杭頭条件
        Dim q() As Double           '地盤定数と杭
        Dim r() As Double           '埋込長さ
        Dim s() As Double
        ''' <summary>
        ''' p and r get three elements, q five and s one. sw chooses between fresh zeroed arrays and
        ''' a Preserve resize.
        ''' </summary>
        Sub Init(ByVal sw As Integer)
            If sw = 0 Then
                ReDim p(2)
                ReDim q(4)
                ReDim r(2)
                ReDim s(0)
            Else
                ReDim Preserve p(2)
                ReDim Preserve q(4)
                ReDim Preserve r(2)
                ReDim Preserve s(0)
            End If
        End Sub
    End Structure

    Public Structure Doshitsu
        Dim Np As Integer           '対象段数
        Dim Hyoko() As Double       '地盤表皮量
        Dim C0() As Double
        Dim kz() As Double          '相対剛性
        Dim CKjun() As Double       '中心距離
        Dim SijiSW() As Integer     '処方指示の有無
        Dim khCal() As Integer      'クラック発生判定結果 0:クラック未発生 1:曲げ 2:軸
        Dim N0() As Double          '軸圧 変更後
        Dim KH() As Double          '軸力 変更後
        Dim E0() As Double          '地盤変位 変更後
        Dim Syumen As Integer       '0=鉛直

        '//変動荷重分布モデル用
        Dim Gnm() As Double         '個別地盤の地盤反力係数(+1)
        Dim fai() As Double         '基礎の特性値
        Dim Dlt() As Double         '基礎の特性値

        ''' <summary>
        ''' The layer arrays are sized to 21 elements (0 to 20). Gnm, fai and Dlt are not allocated
        ''' here and must be sized by whoever fills them.
        ''' </summary>
        Sub Init(ByVal sw As Integer)
            If sw = 0 Then
                Np = 0

                ReDim Hyoko(20)
                ReDim C0(20)
                ReDim kz(20)
                ReDim CKjun(20)
                ReDim SijiSW(20)
                ReDim khCal(20)

                ReDim KH(20)
                ReDim N0(20)
                ReDim KH(20)
                ReDim E0(20)
            Else

                ReDim Preserve Hyoko(20)
                ReDim Preserve C0(20)
                ReDim Preserve kz(20)
                ReDim Preserve CKjun(20)
                ReDim Preserve SijiSW(20)
                ReDim Preserve khCal(20)
                ReDim Preserve KH(20)
                ReDim Preserve N0(20)
                ReDim Preserve KH(20)
                ReDim Preserve E0(20)

            End If



        End Sub
    End Structure

    Public Structure KPos_List
        Dim Pos As Double   'リスト位置
        Dim Num As Integer  '配置に関与した杭の数
        Dim PNr() As Integer
        ''' <summary>
        ''' PNr gets four elements (0 to 3). Pos and Num are not reset.
        ''' </summary>
        Sub Init()

            ReDim PNr(3)

        End Sub

    End Structure

    ''' <summary>
    ''' KentoPos needs no Init, because both members are plain integers that start at zero.
    ''' </summary>
    Public Structure KentoPos
        Dim Num As Integer      '杭の本数
        Dim Jufuku As Integer   '杭の重複 0:全て異なる位置 1:１以上重複
    End Structure

End Module
