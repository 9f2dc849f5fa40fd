' Loads a Shift-JIS project file of fixed-width text lines into the shared Blgdata structure, the
' Pile array and several module-level fields, then runs dependent helpers and clears the dirty
' flags. Almost every value sits in an 11-character column starting at 1, 12, 23, 34 and so on,
' parsed with Mid and Val, so a blank or short field becomes 0 instead of raising an error. The
' first line holds a format number, CHK_SYS_VER, and thresholds from 31000 to 32302 decide whether
' later blocks are read, skipped or replaced by defaults. Counts read early, such as pile counts,
' span counts, layer counts and TKNum, set how many lines later blocks take, and many lines are
' read only to keep the reader in step. OpenFileAs_KuiPos, the Set_Shoban_Data_* helpers, the
' frmM_JbkFlr calls and the final copy routines run at fixed points in this sequence, after the
' fields they receive have been read.
Option Strict Off
Option Explicit On

Imports System
Imports System.IO
Imports System.Text
Imports System.Type
Imports System.Windows.Forms.Screen
Imports System.Drawing.Rectangle

Imports AS_MSGBOX.AS_MSG_BOX


Partial Module File_IO

    ''' <summary>
    ''' Reads a whole project file into Blgdata, Pile and the related shared fields, strictly in
    ''' file order. Every ReadLine, including the ones whose text is thrown away, moves the reader
    ''' one line forward, so adding or removing one shifts every field after it. Returns 1 when
    ''' either pile count is exactly 1 or when reading stops on an exception, and 0 otherwise.
    ''' </summary>
    Public Function OpenFileAs_pj2(ByVal OpenFileName As String) As Object
        'ファイル名： OpenFileAs_pj2(ByVal OpenFileName As String)
        'プロジェクトファイル *.jbk2を読み込む
        Dim ChrData As String
        ' IntData becomes a 15-entry column map for the CbHr grids further down; Dbcal and J_Kj
        ' hold one span's width and depth per direction for the RC setup; ib holds the two flags
        ' that switch HKsm to 0.9.
        Dim IntData(14) As Integer
        Dim Dbcal(1) As Double
        Dim J_Kj(1) As Double
        ' These loop variables are shared across blocks, and some keep their last value on
        ' purpose: nn keeps the line-9 choice for the KSHT/KSHH block, and k is reused after the
        ' reinforcement loop as a row index.
        Dim i, j, k, n, nn, nk, ii, jj, nd As Integer
        Dim p As Integer
        Dim ib(1) As Integer

        ' Any parse, overflow, index or I/O exception in the body is caught below and returns 1.
        ' Fields already assigned up to that point stay in Blgdata, because nothing is rolled
        ' back.
        Try
            ' Using disposes the reader on the early return for single-pile data and on
            ' exceptions, as well as on normal exit.
            Using sr As New StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' CInt(Val(...)) rounds to the nearest even integer, so "32200.5" becomes 32200.
                ' Every version branch below compares against this number.
                ChrData = sr.ReadLine
                CHK_SYS_VER = CInt(Val(ChrData))
                ChrData = sr.ReadLine : Blgdata.Kihon.G_Name = ChrData

                'ver0.4
                ChrData = sr.ReadLine : Blgdata.Kihon.S_Syurui = CInt(Val(Mid(ChrData, 1, 11)))
                'end ver0.4

                'サイズ条件
                '   端末拘束条件
                ChrData = sr.ReadLine
                ' The line before this one is read and thrown away. Columns 1 and 12 of this line
                ' give the two KPtn values.
                ChrData = sr.ReadLine
                Blgdata.Kihon.KPtn(0) = CInt(Val(Mid(ChrData, 1, 11)))
                Blgdata.Kihon.KPtn(1) = CInt(Val(Mid(ChrData, 12, 11)))

                '端末条件
                'EK(4)
                For i = 0 To 3
                    ' Each pass reads the same four columns of the same line, so all four EK/TK
                    ' entries get identical values.
                    Blgdata.Ekn.sw_EK_Ptn(i) = CInt(Val(Mid(ChrData, 23, 11)))
                    Blgdata.Ekn.sw_EK_Cal(i) = CInt(Val(Mid(ChrData, 34, 11)))
                    Blgdata.Ekn.sw_TK_Ptn(i) = CInt(Val(Mid(ChrData, 45, 11)))
                    Blgdata.Ekn.sw_TK_Crn(i) = CInt(Val(Mid(ChrData, 56, 11)))
                Next

                '設計手法選択
                ChrData = sr.ReadLine
                ' Column 12 of this line is not read, and neither is column 67.
                Blgdata.Kihon.S_Sekkei = CInt(Val(Mid(ChrData, 1, 11)))
                ' These three switches are reset on every load and are not taken from the file.
                Blgdata.Cal.sw_Ne = 0
                Blgdata.Cal.sw_TK_KBR = 0
                Blgdata.Cal.sw_KBR_mx = 0
                Blgdata.Cal.sw_Hr_Dmn = CInt(Val(Mid(ChrData, 23, 11)))             'ハリを入力するタイプ選択

                Blgdata.Cal.sw_EK_Jkj = CInt(Val(Mid(ChrData, 34, 11)))
                Blgdata.Cal.sw_EK_Jkp = CInt(Val(Mid(ChrData, 45, 11)))             '2014/09/24
                Blgdata.Cal.sw_Hr_GKj = CInt(Val(Mid(ChrData, 56, 11)))             '2014/09/25
                Blgdata.Cal.sw_EDT_HR = CInt(Val(Mid(ChrData, 78, 11)))             '2014/09/26

                ' A zero in the first field selects index 2 and anything else selects index 0.
                ' Example: "0" gives k = 2, so sw_Hr_Cal becomes (0,0,1,0).
                ChrData = sr.ReadLine
                If Val(Mid(ChrData, 1, 11)) = 0 Then
                    k = 2
                Else
                    k = 0
                End If
                ' nn keeps this choice until the KSHT/KSHH block near the end. There, a nonzero nn
                ' reads the KSHT list.
                nn = k
                ' Clearing all four entries first makes sw_Hr_Cal one-hot after the next
                ' assignment, whatever it held before the load.
                For ii = 0 To 3
                    Blgdata.Kihon.sw_Hr_Cal(ii) = 0
                Next ii
                Blgdata.Kihon.sw_Hr_Cal(k) = 1

                '設計条件
                'コンクリートの設計基準強度         
                ChrData = sr.ReadLine
                ' Each design value takes one line, with only its first 11-character field in use.
                Blgdata.Kihon.Fck = Val(Mid(ChrData, 1, 11))
                'コンクリートのヤング係数(N/mm2)
                ChrData = sr.ReadLine
                Blgdata.Kihon.Eck = Val(Mid(ChrData, 1, 11))
                '鉄筋のヤング係数(N/mm2)
                ChrData = sr.ReadLine
                Blgdata.Kihon.Ess = Val(Mid(ChrData, 1, 11))
                Blgdata.Kihon.SGm = Val(Mid(ChrData, 12, 11))
                '鉄筋の許容応力度
                '　軸方向　　　せん断
                ChrData = sr.ReadLine
                ' The two allowable-stress values are on separate lines, each in column 1.
                Blgdata.Kihon.Fyk = Val(Mid(ChrData, 1, 11))
                ChrData = sr.ReadLine
                Blgdata.Kihon.Fuk = Val(Mid(ChrData, 1, 11))

                '部材安全係数　
                '曲げモーメント
                For j = 0 To 1
                    ' Two lines, one per GanmaM row, each holding three factors in columns 1, 12
                    ' and 23.
                    ChrData = sr.ReadLine
                    Blgdata.Gnk.GanmaM(j, 0) = Val(Mid(ChrData, 1, 11))     'γc
                    Blgdata.Gnk.GanmaM(j, 1) = Val(Mid(ChrData, 12, 11))    'γs
                    Blgdata.Gnk.GanmaM(j, 2) = Val(Mid(ChrData, 23, 11))    'γb
                Next j
                '軸方向力,偏心曲げモーメント
                For j = 0 To 11
                    ChrData = sr.ReadLine
                    ' Twelve lines fill the 12 x 4 GanmaF table row by row.
                    Blgdata.Gnk.GanmaF(j, 0) = Val(Mid(ChrData, 1, 11))     'η 
                    Blgdata.Gnk.GanmaF(j, 1) = Val(Mid(ChrData, 12, 11))    'γc 
                    Blgdata.Gnk.GanmaF(j, 2) = Val(Mid(ChrData, 23, 11))    'γs
                    Blgdata.Gnk.GanmaF(j, 3) = Val(Mid(ChrData, 34, 11))    'Kd
                Next j
                'ver0.4
                'せん断力
                For j = 0 To 1
                    ChrData = sr.ReadLine
                    Blgdata.Gnk.GanmaI(j * 3 + 0) = Val(Mid(ChrData, 1, 11))     'γc
                    Blgdata.Gnk.GanmaI(j * 3 + 1) = Val(Mid(ChrData, 12, 11))    'γs
                    Blgdata.Gnk.GanmaI(j * 3 + 2) = Val(Mid(ChrData, 23, 11))    'γb
                Next j
                ' GanmaI(6) comes from column 34 of the second shear line, which is still in
                ' ChrData after the loop. Files older than 32200 get a fixed 1.2 instead.
                If CHK_SYS_VER < 32200 Then
                    Blgdata.Gnk.GanmaI(6) = 1.2   'γb
                Else
                    Blgdata.Gnk.GanmaI(6) = Val(Mid(ChrData, 34, 11))   'γb
                End If
                'end ver0.4

                '付着q
                For j = 0 To 2
                    ' Three lines fill GanmaB rows 0 to 2, four factors each.
                    ChrData = sr.ReadLine
                    Blgdata.Gnk.GanmaB(j, 0) = Val(Mid(ChrData, 1, 11))     'Kd
                    Blgdata.Gnk.GanmaB(j, 1) = Val(Mid(ChrData, 12, 11))    'γc
                    Blgdata.Gnk.GanmaB(j, 2) = Val(Mid(ChrData, 23, 11))    'γs
                    Blgdata.Gnk.GanmaB(j, 3) = Val(Mid(ChrData, 34, 11))    'γb
                Next j

                'w各数値
                ChrData = sr.ReadLine                                       'wmx,wmn
                ' Only row 0 of Wlim is read. Row 1 is copied from it below, and the four switches
                ' after it are reset to 0 on every load.
                Blgdata.Gnk.sw_Wlim = CInt(Val(Mid(ChrData, 1, 11)))
                Blgdata.Gnk.Wlim(0, 0) = Val(Mid(ChrData, 12, 11))          'ver0.4.1.9
                Blgdata.Gnk.Wlim(0, 1) = Val(Mid(ChrData, 23, 11))          'ver0.4.1.9
                Blgdata.Gnk.sw_SelKBR = 0                                   'ver0.4.1.9
                Blgdata.Gnk.sw_FB_osd = 0                                   'ver0.4.1.9
                Blgdata.Gnk.k2_mrm = 0                                      'ver0.4.1.9
                Blgdata.Gnk.k3_mrm = 0                                      'ver0.4.1.9
                For j = 0 To 1                                              'ver0.4.1.9
                    Blgdata.Gnk.Wlim(1, j) = Blgdata.Gnk.Wlim(0, j)         'ver0.4.1.9
                Next j
                'EK比 npは1固定
                ChrData = sr.ReadLine
                ' One line gives both EpF values.
                Blgdata.Gnk.EpF(0) = Val(Mid(ChrData, 1, 11))               'ver0.4.1.9
                Blgdata.Gnk.EpF(1) = Val(Mid(ChrData, 12, 11))              'ver0.4.1.9

                'TK比
                ChrData = sr.ReadLine
                ' All five Cal_Tg rows, both columns, take the single flag in column 1.
                For j = 0 To 4
                    Blgdata.Gnk.Cal_Tg(j, 0) = CInt(Val(Mid(ChrData, 1, 11)))
                    Blgdata.Gnk.Cal_Tg(j, 1) = CInt(Val(Mid(ChrData, 1, 11)))
                Next j
                ' SW_CAL and W_C(0) share the Cal_Tg line. W_C(1) mirrors W_C(0).
                Blgdata.Gnk.SW_CAL = CInt(Val(Mid(ChrData, 12, 11)))        'ver0.4
                Blgdata.Gnk.W_C(0) = Val(Mid(ChrData, 23, 11))
                Blgdata.Gnk.W_C(1) = Blgdata.Gnk.W_C(0)

                'コンクリートに関する数値
                'Ganmacb'安全係数	
                'Betae	    '等価応力度(N/mm2)	
                'Ganmae'安全係数	
                'Cb_Ck	    'コンクリート圧縮強度の特性値(N/mm2)	
                'Cb_C	    'コンクリート圧縮強度(N/mm2)	
                'W_B	    '軸方向項

                ChrData = sr.ReadLine
                ' One line supplies the concrete values for index 0, and each is mirrored into
                ' index 1.
                Blgdata.Gnk.Ganmacb(0) = Val(Mid(ChrData, 1, 11))
                Blgdata.Gnk.Ganmacb(1) = Blgdata.Gnk.Ganmacb(0)
                Blgdata.Gnk.Betae(0) = Val(Mid(ChrData, 12, 11))
                Blgdata.Gnk.Betae(1) = Blgdata.Gnk.Betae(0)
                'ver0.4.0.1 Betae変数配列追加
                Blgdata.Gnk.Ganmae(0) = Val(Mid(ChrData, 23, 11))
                Blgdata.Gnk.Ganmae(1) = Blgdata.Gnk.Ganmae(0)
                Blgdata.Gnk.Cb_C(0) = Val(Mid(ChrData, 34, 11))
                Blgdata.Gnk.Cb_C(1) = Blgdata.Gnk.Cb_C(0)
                ' Every Cb_Ck entry, however many the array holds, gets the same column-45 value.
                For j = 0 To Blgdata.Gnk.Cb_Ck.Length - 1
                    Blgdata.Gnk.Cb_Ck(j) = Val(Mid(ChrData, 45, 11))
                Next j

                ' W_B is set from W_C as a whole after W_C has both entries filled.
                Blgdata.Gnk.W_B = Blgdata.Gnk.W_C
                'DKsの強度
                'Clim
                'C0	
                'Dk_Op	
                'Kk_a	
                'Dk	
                'Ganmasp'安全係数	
                'Ganmacl'安全係数

                ChrData = sr.ReadLine
                ' Clim, C0 and D0 come from one line, each mirrored into index 1.
                Blgdata.Gnk.Clim(0) = Val(Mid(ChrData, 1, 11))                      'ver411
                Blgdata.Gnk.Clim(1) = Blgdata.Gnk.Clim(0)
                Blgdata.Gnk.C0(0) = Val(Mid(ChrData, 12, 11))
                Blgdata.Gnk.C0(1) = Blgdata.Gnk.C0(0)
                Blgdata.Gnk.D0(0) = Val(Mid(ChrData, 23, 11))
                Blgdata.Gnk.D0(1) = Blgdata.Gnk.D0(0)
                'ver0.3.10追加
                ChrData = sr.ReadLine
                ' This line carries seven fields: the DK switch, Dk, Kk_a, Ganmasp, SW_Ckval,
                ' Ganmacl and SW_DDCAL, at columns 1 to 67.
                Blgdata.Gnk.SW_DKCAL = CInt(Val(Mid(ChrData, 1, 11)))
                Blgdata.Gnk.Dk(0) = Val(Mid(ChrData, 12, 11))
                Blgdata.Gnk.Dk(1) = Blgdata.Gnk.Dk(0)
                Blgdata.Gnk.Kk_a(0) = Val(Mid(ChrData, 23, 11))
                Blgdata.Gnk.Kk_a(1) = Blgdata.Gnk.Kk_a(0)
                Blgdata.Gnk.Ganmasp(0) = Val(Mid(ChrData, 34, 11))
                Blgdata.Gnk.Ganmasp(1) = Blgdata.Gnk.Ganmasp(0)
                'ver0.3.10追加
                Blgdata.Gnk.SW_Ckval(0) = CInt(Val(Mid(ChrData, 45, 11)))   'ver0.4.1.9 初期値上書きのために追加
                ' The read value replaces whatever SW_Ckval held before the load, for both
                ' indices.
                Blgdata.Gnk.SW_Ckval(1) = Blgdata.Gnk.SW_Ckval(0)   'ver0.4.1.9 初期値上書きのために追加

                Blgdata.Gnk.Ganmacl = Val(Mid(ChrData, 56, 11))             'ver0.4.1.9
                Blgdata.Gnk.SW_DDCAL = CInt(Val(Mid(ChrData, 67, 11)))      'ver0.4.1.9
                'C6.c付着バラメータ"
                ChrData = sr.ReadLine
                ' Every sw_Cmve entry takes the column-1 flag.
                For j = 0 To Blgdata.Gnk.sw_Cmve.Length - 1                 'ver0.4.1.9
                    Blgdata.Gnk.sw_Cmve(j) = CInt(Val(Mid(ChrData, 1, 11)))
                Next j

                ' SumKm uses 20-character fields at columns 12 and 32, unlike the 11-character
                ' layout elsewhere. Column 63 is read next, and 52 to 62 are skipped.
                Blgdata.Gnk.SumKm(0) = Val(Mid(ChrData, 12, 20))
                Blgdata.Gnk.SumKm(1) = Val(Mid(ChrData, 32, 20))

                ' Cal_Hg is inverted from the file flag: a zero at column 63 gives 1 in all ten
                ' cells, and anything else gives 0.
                For i = 0 To 4
                    For j = 0 To 1
                        If Val(Mid(ChrData, 63, 11)) = 0 Then
                            Blgdata.Gnk.Cal_Hg(i, j) = 1
                        Else
                            Blgdata.Gnk.Cal_Hg(i, j) = 0
                        End If
                    Next j
                Next i

                ' Cal_Eg and columns 1 and 2 of Cal_Sg are forced to 1 on every load. Column 0 of
                ' Cal_Sg is left as it was, and Cal_Eg(0,1) and (0,2) are overwritten later from
                ' the nSn fields.
                For i = 0 To 4
                    For j = 0 To 2
                        Blgdata.Gnk.Cal_Eg(i, j) = 1
                    Next j
                    For j = 0 To 1
                        Blgdata.Gnk.Cal_Sg(i, j + 1) = 1
                    Next j
                Next i
                'データ入力1行目
                'AS
                ChrData = sr.ReadLine
                ' A header line and seven more lines are consumed without being stored, then one
                ' more line before the size values.
                For i = 0 To 6
                    ChrData = sr.ReadLine
                Next i
                'データ5行目
                'AD'2(クッション長),AW'1,ALAM'0
                ChrData = sr.ReadLine

                ' The five overall dimensions each occupy their own line, in this order: length,
                ' width, two levels, then W_Width.
                ChrData = sr.ReadLine
                Blgdata.Kihon.B_Length = Val(Mid(ChrData, 1, 11))
                ChrData = sr.ReadLine
                Blgdata.Kihon.B_Width = Val(Mid(ChrData, 1, 11))
                ChrData = sr.ReadLine
                Blgdata.Kihon.Jobu_Up = Val(Mid(ChrData, 1, 11))
                ChrData = sr.ReadLine
                Blgdata.Kihon.Jobu_Dw = Val(Mid(ChrData, 1, 11))
                ChrData = sr.ReadLine
                Blgdata.Kihon.W_Width = Val(Mid(ChrData, 1, 11))
                ChrData = sr.ReadLine

                ' W_Cnd and W_WKj share one line. S_Choi is not in the file and is reset to 0.
                Blgdata.Kihon.W_Cnd = CInt(Val(Mid(ChrData, 1, 11)))
                Blgdata.Kihon.W_WKj = CInt(Val(Mid(ChrData, 12, 11)))
                Blgdata.Kihon.S_Choi = 0
                ' The two W_JA values are on separate lines. Suishin_HK is not read and is reset.
                ChrData = sr.ReadLine
                Blgdata.Kihon.W_JA(0) = CInt(Val(Mid(ChrData, 1, 11)))      'ver0.4.1.9
                ChrData = sr.ReadLine
                Blgdata.Kihon.W_JA(1) = CInt(Val(Mid(ChrData, 1, 11)))      'ver0.4.1.9
                Blgdata.Kihon.Suishin_HK = 0                                'ver0.4.1.9
                ChrData = sr.ReadLine
                Blgdata.Kihon.F_Suishin = Val(Mid(ChrData, 1, 11))
                ChrData = sr.ReadLine
                Blgdata.Kihon.B_Suishin = Val(Mid(ChrData, 1, 11))                  'ver0.4.1.6
                'データ入力2行目
                ChrData = sr.ReadLine
                ' The two KobaiPos values are on consecutive lines, each in column 1.
                Blgdata.Kihon.KobaiPos(0) = Val(Mid(ChrData, 1, 11))
                'データ入力3行目
                ChrData = sr.ReadLine
                Blgdata.Kihon.KobaiPos(1) = Val(Mid(ChrData, 1, 11))

                'データ入力4行目
                'TBC
                'GKC
                'Bn_Atsu
                'Bn_Atsu_T
                'sw_FSPN
                ChrData = sr.ReadLine
                ' Column 12 sets all four TBC/GKC pairs together: 0 gives 2/3, 1 gives 0/0, and 2
                ' gives 1/1. Any other value leaves both arrays as they were before the load.
                If Val(Mid(ChrData, 12, 11)) = 0 Then
                    For i = 0 To 3
                        Blgdata.JBK.TBC(i) = 2
                        Blgdata.JBK.GKC(i) = 3
                    Next i
                ElseIf Val(Mid(ChrData, 12, 11)) = 1 Then
                    ' This branch handles code 1.
                    For i = 0 To 3
                        Blgdata.JBK.TBC(i) = 0
                        Blgdata.JBK.GKC(i) = 0
                    Next i
                ElseIf Val(Mid(ChrData, 12, 11)) = 2 Then
                    For i = 0 To 3
                        Blgdata.JBK.TBC(i) = 1
                        Blgdata.JBK.GKC(i) = 1
                    Next i
                End If

                ' All four Bn_Atsu_T entries take the single column-34 value.
                Blgdata.JBK.Bn_Atsu = Val(Mid(ChrData, 23, 11))
                ' Column 45 is read into p below, which decides ShBAtsu for the RC members.
                For i = 0 To 3
                    Blgdata.JBK.Bn_Atsu_T(i) = Val(Mid(ChrData, 34, 11))
                Next i

                ' p = 0 makes ShBAtsu equal Jobu_Up - Jobu_Dw instead of Bn_Atsu.
                p = CInt(Val(Mid(ChrData, 45, 11)))
                Blgdata.JBK.sw_FSPN = CInt(Val(Mid(ChrData, 56, 11)))       'ver0.3.10追加 2015/10/27

                '杭本数
                'ver0.4.0.5.6                                 
                ChrData = sr.ReadLine
                ' Pile counts for the two directions. They set the size of every per-pile block
                ' that follows.
                Blgdata.Kihon.KuiCount(0) = CInt(Val(Mid(ChrData, 1, 11)))
                ChrData = sr.ReadLine
                Blgdata.Kihon.KuiCount(1) = CInt(Val(Mid(ChrData, 1, 11)))

                'この下はブロック位置の設定にかかわる部分で当面は触らない
                '杭が１本のケースは受け付けない *ver0.4.1.9
                If Blgdata.Kihon.KuiCount(0) = 1 Or Blgdata.Kihon.KuiCount(1) = 1 Then
                    ' Single-pile data stops the load: both counts are zeroed, SAVEDATA is set and
                    ' 1 is returned. Values read before this point remain in Blgdata.
                    AS_MSG("本システムは杭が１本のデータには対応しておりません", MsgBoxStyle.Critical, "データエラー", Nothing) 'ver0.4.2.7
                    ' Zeroing the counts makes the pile loops elsewhere run no passes for this
                    ' data.
                    Blgdata.Kihon.KuiCount(0) = 0
                    Blgdata.Kihon.KuiCount(1) = 0
                    SAVEDATA = True
                    ' The reader is closed here as well as by Using, and nothing after this line
                    ' runs.
                    sr.Close()
                    Return 1
                End If

                '杭位置の設定 ver0.4.1.8
                OpenFileAs_KuiPos(sr, 0)

                '杭平面位置条件            
                ChrData = sr.ReadLine
                ' OpenFileAs_KuiPos received this same reader, so reading here continues from
                ' wherever that call left the stream.
                Blgdata.Cal.Keta = CInt(Val(Mid(ChrData, 1, 11)))
                Blgdata.Cal.sw_Keta_TKK = 0
                Blgdata.Cal.sw_Cal_As = 0   'ver0.4.1.2
                'データ2行目

                ChrData = sr.ReadLine
                ' One line feeds both HoH entries and both Num(2) and Num(3). The next pair of
                ' lines feeds HoT and Num(0) and Num(1) the same way.
                For i = 0 To 1
                    Blgdata.Kihon.HoH(i) = CInt(Val(Mid(ChrData, 1, 11)))
                    Blgdata.Num(i + 2) = CInt(Val(Mid(ChrData, 34, 11)))
                Next i


                'データ3行目
                ChrData = sr.ReadLine
                ' The first line of this pair is skipped.
                ChrData = sr.ReadLine
                ' Num(0) and Num(1) are set equal here, as are Num(2) and Num(3) above. Later
                ' blocks rely on Num(2k) describing both RC(2k) and RC(2k+1).
                For i = 0 To 1
                    Blgdata.Kihon.HoT(i) = CInt(Val(Mid(ChrData, 1, 11)))
                    Blgdata.Num(i) = CInt(Val(Mid(ChrData, 34, 11)))
                Next i

                'ハリ配列の格納
                For i = 0 To 3
                    ' RC members with a zero count are not initialised, and later loops skip them
                    ' through the same Num checks.
                    If Blgdata.Num(i) > 0 Then
                        ' Example: Num(i) = 4 gives Init_Hr(4, 11), and the Hr loop later touches
                        ' indices 0 to 6, which is 2 x 4 - 2.
                        Blgdata.JBK.RC(i).Init_Hr(Blgdata.Num(i), (Blgdata.Num(i) * 3) - 1)
                    End If
                Next i

                'データ入力5行目 
                '側面地盤反力分布での最大値からの計算で使用する.
                ChrData = sr.ReadLine
                ' A header line is skipped, then both Denki_Ritsu entries take one value. The two
                ' lines after that fill Taiyo_Nensu and Denki_Nensu the same way.
                ChrData = sr.ReadLine
                For i = 0 To 1
                    Blgdata.KuiSun.Denki_Ritsu(i) = Val(Mid(ChrData, 1, 11))
                Next i

                'データ入力6行目
                ChrData = sr.ReadLine
                For i = 0 To 1
                    Blgdata.KuiSun.Taiyo_Nensu(i) = Val(Mid(ChrData, 1, 11))
                Next i
                'データ入力7行目
                ChrData = sr.ReadLine
                For i = 0 To 1
                    Blgdata.KuiSun.Denki_Nensu(i) = Val(Mid(ChrData, 1, 11))
                Next i
                'データ入力8行目
                ChrData = sr.ReadLine
                ' Per pile row: two lines, the second giving the layer count Np, then Np lines.
                ' Each layer line is written to every pile in that row.
                For jj = 1 To Blgdata.Kihon.KuiCount(1)                     'ver0.4.0.6
                    ChrData = sr.ReadLine
                    ChrData = sr.ReadLine

                    For ii = 1 To Blgdata.Kihon.KuiCount(0)     'ver0.4.0.6
                        ' Only Fsk(1) is filled; j is fixed at 1.
                        j = 1
                        ' Every pile in the row gets the same Np, so the loop below bounds on
                        ' Pile(1)'s count.
                        Pile(ii).KRow(jj).Fsk(j).Np = CInt(Val(Mid(ChrData, 1, 11)))      'Fa
                    Next

                    ' Example: KuiCount(0) = 3 and Np = 2 read two lines, each copied into piles
                    ' 1, 2 and 3 at layer index k.
                    For k = 0 To Pile(1).KRow(jj).Fsk(1).Np - 1
                        ChrData = sr.ReadLine
                        For ii = 1 To Blgdata.Kihon.KuiCount(0)     'ver0.4.0.6
                            ' Columns 1 and 12 are real values, and columns 23 and 34 are integer
                            ' switches.
                            Pile(ii).KRow(jj).Fsk(1).LvHe(k) = Val(Mid(ChrData, 1, 11))      'GL
                            Pile(ii).KRow(jj).Fsk(1).DVal(k) = Val(Mid(ChrData, 12, 11))     'Fa
                            Pile(ii).KRow(jj).Fsk(1).Bosk(k) = CInt(Val(Mid(ChrData, 23, 11)))   'Es*k
                            Pile(ii).KRow(jj).Fsk(1).LvSW(k) = CInt(Val(Mid(ChrData, 34, 11)))   'sw_HIKAKU
                        Next ii
                    Next k
                Next jj


                'データ入力9行目
                'ver0.3.10でxを前後で訂正

                ChrData = sr.ReadLine
                ' Bunbo fills its own line. Seismic, unit-weight and covering values follow, some
                ' behind skipped header lines.
                Blgdata.Kihon.Bunbo = Val(Mid(ChrData, 1, 11))
                'データ入力10行目

                ChrData = sr.ReadLine
                ' After the skipped header, both Jishin_HH and Jishin_HT entries take the same
                ' column-1 value.
                ChrData = sr.ReadLine
                For i = 0 To 1
                    Blgdata.Kihon.Jishin_HH(i) = Val(Mid(ChrData, 1, 11))
                    Blgdata.Kihon.Jishin_HT(i) = Val(Mid(ChrData, 1, 11))
                Next i
                'データ入力11行目

                ChrData = sr.ReadLine
                ' The first line of this pair is skipped, and Jiju comes from the second.
                ChrData = sr.ReadLine
                Blgdata.JBK.Jiju = Val(Mid(ChrData, 1, 11))


                'データ入力13行目
                ChrData = sr.ReadLine
                ' HosoAtsu and HosoJiju share one line.
                Blgdata.JBK.HosoAtsu = Val(Mid(ChrData, 1, 11))
                Blgdata.JBK.HosoJiju = Val(Mid(ChrData, 12, 11))

                'データ14行目 　スパン構造形式
                ChrData = sr.ReadLine
                ' Files newer than 32204 hold four independent SH_Ptn values and four TBKj values
                ' for RC(0) and RC(2). Older files get all four SH_Ptn from column 12 and TBKj set
                ' to 0.
                If CHK_SYS_VER > 32204 Then     '2017/10/03 H29


                    ' Snp(0) takes columns 12 and 23, and Snp(1) takes 34 and 45. Column 1 is not
                    ' used on this line.
                    Blgdata.JBK.Snp(0).SH_Ptn(0) = CInt(Val(Mid(ChrData, 12, 11)))
                    Blgdata.JBK.Snp(0).SH_Ptn(1) = CInt(Val(Mid(ChrData, 23, 11)))
                    Blgdata.JBK.Snp(1).SH_Ptn(0) = CInt(Val(Mid(ChrData, 34, 11)))
                    Blgdata.JBK.Snp(1).SH_Ptn(1) = CInt(Val(Mid(ChrData, 45, 11)))

                    Blgdata.JBK.RC(0).TBKj(0) = Val(Mid(ChrData, 56, 11))    '2019/08/21変更
                    Blgdata.JBK.RC(0).TBKj(1) = Val(Mid(ChrData, 67, 11))    '2019/08/21変更
                    Blgdata.JBK.RC(2).TBKj(0) = Val(Mid(ChrData, 78, 11))    '2019/08/21変更
                    Blgdata.JBK.RC(2).TBKj(1) = Val(Mid(ChrData, 89, 11))    '2019/08/21変更
                Else
                    ' Old layout: one pattern value is spread over both spans and both ends.
                    For j = 0 To 1
                        For i = 0 To 1
                            Blgdata.JBK.Snp(j).SH_Ptn(i) = CInt(Val(Mid(ChrData, 12, 11)))
                            Blgdata.JBK.RC(2 * j).TBKj(i) = 0   '2019/08/21変更 
                        Next i
                    Next j
                End If




                'データ15行目以降
                'スパンの入力
                For j = 0 To 1
                    ' Direction 0 reads Num(0) span lines and direction 1 reads Num(2). Each
                    ' direction then reads one extra line for b to g.
                    For i = 0 To Blgdata.Num(j * 2) - 1

                        ' Each span line gives a, dmb and KTKj, the last stored on RC(0) or RC(2).
                        ChrData = sr.ReadLine
                        Blgdata.JBK.Snp(j).a(i) = Val(Mid(ChrData, 1, 11))              'Real
                        Blgdata.JBK.Snp(j).dmb(i) = Val(Mid(ChrData, 12, 11))           'Real
                        Blgdata.JBK.RC(j * 2).KTKj(i) = Val(Mid(ChrData, 23, 11))       '2019/08/21変更

                        'ver0.3.9
                        If j = 0 Then
                            ' The indices cross over here: direction 0 keys on HoT(0) and fills
                            ' Dbcal(1)/J_Kj(1), and direction 1 keys on HoH(0) and fills index 0.
                            ' Those entries later become B(0) and H(0) of RC(2k) and RC(2k+1).
                            If i = Blgdata.Kihon.HoT(0 + 0) Then
                                Dbcal(1) = Val(Mid(ChrData, 1, 11))
                                J_Kj(1) = Val(Mid(ChrData, 12, 11))
                            End If
                        Else
                            ' If HoH(0) is not below Num(2), no span matches and Dbcal(0)/J_Kj(0)
                            ' stay 0.
                            If i = Blgdata.Kihon.HoH(0 + 0) Then
                                Dbcal(0) = Val(Mid(ChrData, 1, 11))
                                J_Kj(0) = Val(Mid(ChrData, 12, 11))
                            End If
                        End If

                    Next
                    'データ行追加
                    ChrData = sr.ReadLine

                    ' Six end values sit on the line after the spans. Column 34 goes to f and
                    ' column 45 to e, which is not alphabetical order.
                    Blgdata.JBK.Snp(j).b = Val(Mid(ChrData, 1, 11))
                    Blgdata.JBK.Snp(j).c = Val(Mid(ChrData, 12, 11))
                    Blgdata.JBK.Snp(j).d = Val(Mid(ChrData, 23, 11))
                    Blgdata.JBK.Snp(j).f = Val(Mid(ChrData, 34, 11))
                    Blgdata.JBK.Snp(j).e = Val(Mid(ChrData, 45, 11))
                    Blgdata.JBK.Snp(j).g = Val(Mid(ChrData, 56, 11))

                    ' SH_Ptn = 1 replaces an end value with the nearest span's dmb. b takes the
                    ' first span, and c takes the last, Num(j*2) - 1.
                    If Blgdata.JBK.Snp(j).SH_Ptn(0) = 1 Then
                        Blgdata.JBK.Snp(j).b = Blgdata.JBK.Snp(j).dmb(0)
                    End If
                    If Blgdata.JBK.Snp(j).SH_Ptn(1) = 1 Then
                        Blgdata.JBK.Snp(j).c = Blgdata.JBK.Snp(j).dmb(Blgdata.Num(j * 2) - 1)
                    End If

                Next j

                ' Before 32200, e and g mirror d and f instead of keeping the columns read above.
                If CHK_SYS_VER < 32200 Then
                    For j = 0 To 1
                        Blgdata.JBK.Snp(j).e = Blgdata.JBK.Snp(j).d
                        Blgdata.JBK.Snp(j).g = Blgdata.JBK.Snp(j).f
                    Next j
                End If

                ' These module-level copies are taken after the size lines were read, so they
                ' reflect this file.
                length = Blgdata.Kihon.B_Length
                BWidth = Blgdata.Kihon.B_Width
                W_Wide = Blgdata.Kihon.W_Width

                '配列初期化
                Call Set_Shoban_Data_Nbu(Blgdata.JBK.sw_FSPN, Blgdata.JBK.Bn_Atsu, 1)                       'ver0.3.10修正
                ' These helpers receive the TBC, GKC, Bn_Atsu and sw_FSPN values read earlier, so
                ' they must run after that line. Index pairs 2/3 go with HH and 0/1 with HT.
                Call Set_Shoban_Data_Tb1_HH12(Blgdata.JBK.sw_FSPN, Blgdata.JBK.Bn_Atsu_T(2), Blgdata.JBK.Bn_Atsu_T(3), Blgdata.JBK.TBC(0), Blgdata.JBK.TBC(1))
                Call Set_Shoban_Data_Tb2_HT12(Blgdata.JBK.sw_FSPN, Blgdata.JBK.Bn_Atsu_T(0), Blgdata.JBK.Bn_Atsu_T(1), Blgdata.JBK.TBC(2), Blgdata.JBK.TBC(3))
                Call Set_Shoban_Data_Gkk_GK1234(Blgdata.JBK.sw_FSPN, Blgdata.JBK.Bn_Atsu_T(0), Blgdata.JBK.Bn_Atsu_T(1), Blgdata.JBK.Bn_Atsu_T(2), Blgdata.JBK.Bn_Atsu_T(3), Blgdata.JBK.GKC(0), Blgdata.JBK.GKC(1), Blgdata.JBK.GKC(2), Blgdata.JBK.GKC(3))

                ' Index 1 is processed before index 0.
                frmM_JbkFlr.Set_SBD_FB_Data(1)
                frmM_JbkFlr.Set_SBD_FB_Data(0)

                ' Both combo lists are emptied during the load.
                frmM_JbkFlr.Cmb_gm0200.Items.Clear()
                frmM_JbkFlr.Cmb_gm0201.Items.Clear()

                ' Local buffers hold the shared cross-member data read next, before it is copied
                ' into every member.
                Dim YKkb(1, 1) As Double : Dim Pich(1, 1, 1) As Double
                Dim FSn As Integer : Dim nSn(1) As Integer
                Dim Eta As Double : Dim Hhk As Double

                'データ14行目
                ChrData = sr.ReadLine                                               '小梁繰り返しデータ
                ' A header line is skipped. Two YKkb lines follow, each giving two values.
                For j = 0 To 1
                    ChrData = sr.ReadLine                                           '小梁繰り返しデータ
                    YKkb(j, 0) = Val(Mid(ChrData, 1, 11))                   '小梁繰り返しデータ
                    YKkb(j, 1) = Val(Mid(ChrData, 12, 11))                  '小梁繰り返しデータ
                Next j                                                              '小梁繰り返しデータ

                ' Pich line j fills Pich(0,j,0), Pich(0,j,1), Pich(1,j,0) and Pich(1,j,1) from
                ' columns 1, 12, 23 and 34.
                For j = 0 To 1
                    ChrData = sr.ReadLine
                    Pich(0, j, 0) = Val(Mid(ChrData, 1, 11))
                    Pich(0, j, 1) = Val(Mid(ChrData, 12, 11))
                    Pich(1, j, 0) = Val(Mid(ChrData, 23, 11))
                    Pich(1, j, 1) = Val(Mid(ChrData, 34, 11))
                Next j
                'ver0.3.9の間違いを訂正
                If CHK_SYS_VER <= 31000 Then
                    ' Files at or below 31000 copy the first Pich set over the second, so both
                    ' sets are equal.
                    Pich(1, 0, 0) = Pich(0, 0, 0)
                    Pich(1, 0, 1) = Pich(0, 0, 1)
                    Pich(1, 1, 0) = Pich(0, 1, 0)
                    Pich(1, 1, 1) = Pich(0, 1, 1)
                End If

                'データ15行目
                'Sn1    sw_H13  ver0.3.10追加
                'Eta	
                'Hhk	
                'FBnd.nSn(0)	
                'FBnd.nSn(1)	
                'FBnd.sw_TKs 	

                ChrData = sr.ReadLine

                ' The two columns are not assigned in file order: Hhk comes from column 12 and Eta
                ' from column 23.
                FSn = CInt(Val(Mid(ChrData, 1, 11)))                'ver0.3.10
                Eta = Val(Mid(ChrData, 23, 11))
                Hhk = Val(Mid(ChrData, 12, 11))
                nSn(0) = CInt(Val(Mid(ChrData, 34, 11)))
                nSn(1) = CInt(Val(Mid(ChrData, 45, 11)))
                nk = CInt(Val(Mid(ChrData, 56, 11)))

                ' Before 32302, nSn falls back to (1, 0) and nk to 0, whatever the file holds.
                If CHK_SYS_VER < 32302 Then
                    nSn(0) = 1
                    nSn(1) = 0
                    nk = 0
                End If

                ' These two Cal_Eg cells replace the 1 set earlier in the defaults loop.
                Blgdata.Gnk.Cal_Eg(0, 1) = nSn(0)
                Blgdata.Gnk.Cal_Eg(0, 2) = nSn(1)

                '小梁サイズ
                For j = 0 To Blgdata.JBK.np_FBn(0) - 1
                    ' The loop bounds come from np_FBn, np_FBt and np_FBgk in Blgdata.JBK, not
                    ' from this file. A zero count skips that group.
                    For i = 0 To Blgdata.JBK.np_FBn(1) - 1
                        Blgdata.JBK.HSp(j).FBn(i).Eta = Eta
                        Blgdata.JBK.HSp(j).FBn(i).Hhk = Hhk
                        Blgdata.JBK.HSp(j).FBn(i).sw_H13 = FSn
                        Blgdata.JBK.HSp(j).FBn(i).sw_TKs = nk
                        'Left横部材
                        'ver0.3.10追加
                        Blgdata.JBK.HSp(j).FBn(i).psw = 1
                        For jj = 0 To 1
                            For ii = 0 To 1
                                For k = 0 To 1
                                    ' Indices are rotated during the copy: member Pich(jj,ii,k) =
                                    ' local Pich(k,jj,ii). Example: member (1,0,1) gets local
                                    ' (1,1,0), column 23 of the second Pich line. YKkb(jj,ii) is
                                    ' repeated for both k.
                                    Blgdata.JBK.HSp(j).FBn(i).Pich(jj, ii, k) = Pich(k, jj, ii)
                                    Blgdata.JBK.HSp(j).FBn(i).YKkb(jj, ii, k) = YKkb(jj, ii)
                                Next k
                            Next ii
                        Next jj
                    Next i
                Next j

                ' The same values go to each tHH and tHT member for both directions, then to each
                ' FBgk member below.
                For j = 0 To 1
                    For i = 0 To Blgdata.JBK.np_FBt(0) - 1

                        Blgdata.JBK.tHH(j).FBn(i).Eta = Eta
                        Blgdata.JBK.tHH(j).FBn(i).Hhk = Hhk

                        Blgdata.JBK.tHH(j).FBn(i).sw_H13 = FSn
                        Blgdata.JBK.tHH(j).FBn(i).sw_TKs = nk

                        'Left横部材
                        Blgdata.JBK.tHH(j).FBn(i).psw = 1
                        For jj = 0 To 1
                            For ii = 0 To 1
                                For k = 0 To 1
                                    Blgdata.JBK.tHH(j).FBn(i).Pich(jj, ii, k) = Pich(k, jj, ii)
                                    Blgdata.JBK.tHH(j).FBn(i).YKkb(jj, ii, k) = YKkb(jj, ii)
                                Next k
                            Next ii
                        Next jj
                    Next i

                    For i = 0 To Blgdata.JBK.np_FBt(1) - 1
                        Blgdata.JBK.tHT(j).FBn(i).Eta = Eta
                        Blgdata.JBK.tHT(j).FBn(i).Hhk = Hhk

                        Blgdata.JBK.tHT(j).FBn(i).sw_H13 = FSn
                        Blgdata.JBK.tHT(j).FBn(i).sw_TKs = nk

                        Blgdata.JBK.tHT(j).FBn(i).psw = 1
                        For jj = 0 To 1
                            For ii = 0 To 1
                                For k = 0 To 1
                                    Blgdata.JBK.tHT(j).FBn(i).Pich(jj, ii, k) = Pich(k, jj, ii)
                                    Blgdata.JBK.tHT(j).FBn(i).YKkb(jj, ii, k) = YKkb(jj, ii)
                                Next k
                            Next ii
                        Next jj
                    Next i
                Next j

                ' FBgk is a flat list, so one loop covers it, with the same rotated Pich copy.
                For j = 0 To Blgdata.JBK.np_FBgk - 1
                    Blgdata.JBK.FBgk(j).Eta = Eta
                    Blgdata.JBK.FBgk(j).Hhk = Hhk

                    Blgdata.JBK.FBgk(j).sw_H13 = FSn
                    Blgdata.JBK.FBgk(j).sw_TKs = nk

                    'Left横部材
                    Blgdata.JBK.FBgk(j).psw = 1
                    For jj = 0 To 1
                        For ii = 0 To 1
                            For k = 0 To 1
                                Blgdata.JBK.FBgk(j).Pich(jj, ii, k) = Pich(k, jj, ii)
                                Blgdata.JBK.FBgk(j).YKkb(jj, ii, k) = YKkb(jj, ii)
                            Next k
                        Next ii
                    Next jj
                Next j

                'データ行追加
                Dim IC_Sum As Integer = 0
                ' SyRS holds at most three entries per direction, so each Syrk count read below is
                ' used as a loop bound into that second dimension.
                Dim Syrk(1) As Integer
                Dim SyRS(1, 2) As Integer
                Dim Kane_Atu(1) As Double
                Dim Tk_Atu(1) As Double
                Dim Sn(1) As Integer
                Dim Gk_Kj(1) As Double
                Dim Gk_Jk(1) As Double
                Dim GSrk(1) As Double
                ' A header line. Two reinforcement blocks follow in a fixed order: the first sets
                ' RC(2) and RC(3) (k = 1), and the second sets RC(0) and RC(1) (k = 0).
                ChrData = sr.ReadLine  'cal_g,cal_sk,Ck_tk,Tk_jk,Snum,Sninfo,mate,mate1,NumK,Kane_Atu,TK_Atu
                ' k keeps its last value, 0, after this loop. The KT_Name and CaseName rows below
                ' use it.
                For IC_Sum = 0 To 1
                    If IC_Sum = 0 Then
                        k = 1
                    Else
                        k = 0
                    End If
                    ' Each block starts with a skipped line, then one line giving Syrk(0) and
                    ' Syrk(1) at columns 1 and 12.
                    ChrData = sr.ReadLine
                    ChrData = sr.ReadLine
                    For jj = 0 To 1
                        Syrk(jj) = CInt(Val(Mid(ChrData, 1 + 11 * jj, 11)))
                    Next jj

                    ' Syrk(0) lines follow, then Syrk(1) lines, one SyRS value each. Example: Syrk
                    ' = (2, 1) reads three lines.
                    For ii = 0 To 1
                        For jj = 0 To Syrk(ii) - 1
                            ChrData = sr.ReadLine
                            SyRS(ii, jj) = CInt(Val(Mid(ChrData, 1, 11)))
                        Next jj
                    Next ii

                    ' One line gives Kane_Atu for both directions, and the next gives Tk_Atu.
                    ChrData = sr.ReadLine
                    For i = 0 To 1
                        Kane_Atu(i) = Val(Mid(ChrData, 1 + 11 * i, 11))
                    Next i

                    ChrData = sr.ReadLine
                    For i = 0 To 1
                        Tk_Atu(i) = Val(Mid(ChrData, 1 + 11 * i, 11))
                    Next i

                    ' Two lines, one per half of the member. Each gives Sn, Gk_Kj, Gk_Jk and GSrk.
                    For jj = 0 To 1
                        ChrData = sr.ReadLine
                        Sn(jj) = CInt(Val(Mid(ChrData, 1, 11)))
                        Gk_Kj(jj) = Val(Mid(ChrData, 12, 11))
                        Gk_Jk(jj) = Val(Mid(ChrData, 23, 11))
                        GSrk(jj) = Val(Mid(ChrData, 34, 11))
                    Next jj

                    ' The block is still read when Num(2k) is 0; it is only not applied, which
                    ' keeps the reader in step.
                    If Blgdata.Num(k + k) > 0 Then
                        For jj = 0 To 1
                            ' Each member is reset to a single section: one entry at L = 0, with
                            ' the width and depth captured from the span lines.
                            Blgdata.JBK.RC(k + k + jj).np = 1
                            Blgdata.JBK.RC(k + k + jj).L(0) = 0
                            ' Dbcal(k) and J_Kj(k) come from the span at HoT(0) or HoH(0). Either
                            ' stays 0 if no span matched.
                            Blgdata.JBK.RC(k + k + jj).B(0) = Dbcal(k)
                            Blgdata.JBK.RC(k + k + jj).H(0) = J_Kj(k)

                            'テスト用初期値               
                            Blgdata.JBK.RC(k + k + jj).sw_TKK = 0       '2019/02/28 set  2019/03/06変更２
                            Blgdata.JBK.RC(k + k + jj).sw_J_Cal = 0     '2019/02/28 set 2019/03/06変更２
                            Blgdata.JBK.RC(k + k + jj).ShBAtsu = Blgdata.JBK.Bn_Atsu

                            Blgdata.JBK.RC(k + k + jj).ykk_Tgn = 0.0#                       '地盤反力度の初期値を０にする

                            ' With p = 0 from the Bn_Atsu line, ShBAtsu is the difference of the
                            ' two Jobu levels instead of Bn_Atsu.
                            If p = 0 Then
                                Blgdata.JBK.RC(k + k + jj).ShBAtsu = Blgdata.Kihon.Jobu_Up - Blgdata.Kihon.Jobu_Dw
                            End If

                            ' Hr entries run 0 to 2*Num - 2. Example: Num = 4 gives indices 0 to
                            ' 6.
                            For i = 0 To Blgdata.Num(k + k + jj) * 2 - 2

                                For j = 0 To 1
                                    Blgdata.JBK.RC(k + k + jj).Hr(i).TKDan(j) = Syrk(j)       'サイズ4x3として可変対応するため変更 2007/02
                                    Blgdata.JBK.RC(k + k + jj).Hr(i).jkBh(j) = Kane_Atu(j)
                                    Blgdata.JBK.RC(k + k + jj).Hr(i).jkTK(j) = Kane_Atu(j)
                                    Blgdata.JBK.RC(k + k + jj).Hr(i).ykBh(j) = Tk_Atu(j)
                                    Blgdata.JBK.RC(k + k + jj).Hr(i).HKsm(j) = 1.0#             '低減係数を１にする
                                    Blgdata.JBK.RC(k + k + jj).Hr(i).HKss(j) = 1.0#             '低減係数を１にする 2020/02/14 変更
                                    Blgdata.JBK.RC(k + k + jj).Hr(i).Stn_Pos = 0                '配筋 段数位置

                                    Blgdata.JBK.RC(k + k + jj).Hr(i).TGKs_bz = 1      'ver0.3.10追加

                                    ' Only the first Syrk(j) slots of TKDN are written. Any other
                                    ' slots keep their earlier values.
                                    For n = 0 To Syrk(j) - 1
                                        Blgdata.JBK.RC(k + k + jj).Hr(i).TKDN(j, n) = SyRS(j, n)
                                    Next n

                                    '鉄筋断面積の格納場所Asの値
                                    If i < Blgdata.Num(k + k + jj) Then nd = 0 Else nd = 1
                                    ' Entries below Num use row 0 of Sn/Gk values and the rest use
                                    ' row 1. Example: Num = 4 gives indices 0 to 3 from row 0 and
                                    ' 4 to 6 from row 1.
                                    Blgdata.JBK.RC(k + k + jj).Hr(i).HTK.TKei = Sn(nd)              'Sn1 修正　2005 04 22 重ね筋指定  2005/12/21ver0.1.3
                                    Blgdata.JBK.RC(k + k + jj).Hr(i).HTK.Angl = Gk_Jk(nd)
                                    Blgdata.JBK.RC(k + k + jj).Hr(i).HTK.Cple = GSrk(nd)
                                    Blgdata.JBK.RC(k + k + jj).Hr(i).HTK.Pich = Gk_Kj(nd)

                                Next j
                            Next i
                        Next jj
                    End If
                Next IC_Sum
                'データ追加 2019/11/14
                'GK2　= 値が0以外の時部分係数0.9を適用する

                ChrData = sr.ReadLine
                ' mdK2, TKsg, sw_Cal_TK and one min-TK value share this line. Both sw_min_TK
                ' entries take column 34, and sw_max_TK is fixed at 12.
                Blgdata.Gnk.mdK2 = Val(Mid(ChrData, 1, 11))
                Blgdata.Gnk.TKsg = Val(Mid(ChrData, 12, 11))
                Blgdata.Cal.sw_Cal_TK = CInt(Val(Mid(ChrData, 23, 11)))
                Blgdata.Cal.sw_min_TK(0) = CInt(Val(Mid(ChrData, 34, 11)))      'ver0.4.1.9
                Blgdata.Cal.sw_min_TK(1) = CInt(Val(Mid(ChrData, 34, 11)))      'ver0.4.1.9
                Blgdata.Cal.sw_max_TK(0) = 12                                   'ver0.4.1.9
                Blgdata.Cal.sw_max_TK(1) = 12                                   'ver0.4.1.9

                Blgdata.Gnk.sw_TKK = CInt(Val(Mid(ChrData, 45, 11)))                    '2015/01/18

                ' The indices cross over here: ib(1) is column 56 and ib(0) is column 78. Column
                ' 67 is not read.
                ib(1) = CInt(Val(Mid(ChrData, 56, 11)))
                ib(0) = CInt(Val(Mid(ChrData, 78, 11)))
                ' A nonzero ib(j) sets HKsm(j) to 0.9 on the first Num entries of RC(2jj) and
                ' RC(2jj+1). The remaining entries keep the 1.0 set above.
                For jj = 0 To 1
                    If Blgdata.Num(jj * 2) > 0 Then
                        For ii = 0 To 1
                            For i = 0 To Blgdata.Num(jj * 2 + ii) * 2 - 2
                                ' Example: Num = 4 and ib(0) <> 0 give HKsm(0) = 0.9 at indices 0
                                ' to 3, while 4 to 6 stay at 1.0.
                                If i < Blgdata.Num(jj * 2 + ii) Then
                                    For j = 0 To 1
                                        If ib(j) <> 0 Then
                                            Blgdata.JBK.RC(jj * 2 + ii).Hr(i).HKsm(j) = 0.9
                                        End If
                                    Next j
                                End If
                            Next i
                        Next ii
                    End If
                Next jj

                'データ追加
                ChrData = sr.ReadLine
                ' Five single-value lines in fixed order: W_Atsu, W_Jiju, WHAtsu, WHJiju, WEpron.
                Blgdata.JBK.W_Atsu = Val(Mid(ChrData, 1, 11))
                ChrData = sr.ReadLine
                Blgdata.JBK.W_Jiju = Val(Mid(ChrData, 1, 11))
                'データ追加
                ChrData = sr.ReadLine
                Blgdata.JBK.WHAtsu = Val(Mid(ChrData, 1, 11))
                ChrData = sr.ReadLine
                Blgdata.JBK.WHJiju = Val(Mid(ChrData, 1, 11))
                ChrData = sr.ReadLine
                Blgdata.JBK.WEpron = Val(Mid(ChrData, 1, 11))

                '杭寸法
                'データ入力1行目
                'KuiTA,KuiHO          
                ChrData = sr.ReadLine
                ' After a skipped header, KuiTop and KuiUme come from columns 1 and 12. KuiTob and
                ' KuiHky are reset, not read.
                ChrData = sr.ReadLine
                Blgdata.KuiSun.KuiTop = CInt(Val(Mid(ChrData, 1, 11)))
                Blgdata.KuiSun.KuiUme = CInt(Val(Mid(ChrData, 12, 11)))
                Blgdata.KuiSun.KuiTob = 0
                Blgdata.KuiSun.KuiHky = 0
                'データ入力2行目
                'KuiCut

                ChrData = sr.ReadLine
                ' KuiCut is on its own line.
                Blgdata.KuiSun.KuiCut = CInt(Val(Mid(ChrData, 1, 11)))
                'データ入力3行目
                'sw_PHSN
                'データ入力4行目
                'BKSon
                'データ入力5行目
                'JijuSW
                ChrData = sr.ReadLine
                ' Two lines are skipped, and JijuSW comes from the third.
                ChrData = sr.ReadLine
                ChrData = sr.ReadLine
                Blgdata.KuiSun.JijuSW = CInt(Val(Mid(ChrData, 1, 11)))
                '杭行列データの配列数文処理

                For ii = 1 To Blgdata.Kihon.KuiCount(0)
                    ' Piles are visited with the row index outer and the column index inner, which
                    ' the file must match. Each pile takes 20 lines, or 23 when Ktlog is positive.
                    For jj = 1 To Blgdata.Kihon.KuiCount(1)

                        ' The first line of each pile block is skipped. The eight fields after it
                        ' each take one line, column 1 only.
                        ChrData = sr.ReadLine
                        ChrData = sr.ReadLine
                        Pile(ii).KRow(jj).Kui.kui(0) = CInt(Val(Mid(ChrData, 1, 11)))

                        ChrData = sr.ReadLine
                        Pile(ii).KRow(jj).Kui.kui(1) = CInt(Val(Mid(ChrData, 1, 11)))

                        ChrData = sr.ReadLine  'length
                        Pile(ii).KRow(jj).Kui.length = Val(Mid(ChrData, 1, 11))

                        ChrData = sr.ReadLine   'Ume_Len
                        Pile(ii).KRow(jj).Kui.Ume_Len = Val(Mid(ChrData, 1, 11))

                        ChrData = sr.ReadLine  'Keisya
                        Pile(ii).KRow(jj).Kui.Keisya = Val(Mid(ChrData, 1, 11))

                        ChrData = sr.ReadLine   'Kuikei
                        Pile(ii).KRow(jj).Kui.Kuikei = Val(Mid(ChrData, 1, 11))

                        ChrData = sr.ReadLine   'Atsusa(0)
                        Pile(ii).KRow(jj).Kui.Atsusa(0) = Val(Mid(ChrData, 1, 11))

                        ChrData = sr.ReadLine   'Atsusa(1)
                        Pile(ii).KRow(jj).Kui.Atsusa(1) = Val(Mid(ChrData, 1, 11))

                        ' Of these three lines, only the last is parsed, for HenkaPos.
                        ChrData = sr.ReadLine
                        ChrData = sr.ReadLine
                        ChrData = sr.ReadLine

                        Pile(ii).KRow(jj).Kui.HenkaPos = Val(Mid(ChrData, 1, 11))

                        ' Eight lines are consumed, and the last one, still in ChrData after the
                        ' loop, supplies Ktlog.
                        For i = 0 To 7
                            ChrData = sr.ReadLine
                        Next i
                        '剛性低下データ	
                        '杭地中部分	

                        Pile(ii).KRow(jj).Kui.Ktlog = CInt(Val(Mid(ChrData, 1, 11)))

                        ' A positive Ktlog adds three lines to this pile's block. They are
                        ' consumed without being stored.
                        If Pile(ii).KRow(jj).Kui.Ktlog > 0 Then
                            For i = 0 To 2
                                ChrData = sr.ReadLine
                            Next i
                        End If

                        'ver4.1.9追加
                        Pile(ii).KRow(jj).Kui.W_Jiju = 77
                    Next
                Next

                ' After a skipped line, Seko_H and KuiBne share one line.
                ChrData = sr.ReadLine
                ChrData = sr.ReadLine
                'Seko_H,d_HINBAN
                Blgdata.KuiSun.Seko_H = CInt(Val(Mid(ChrData, 1, 11)))
                ' The next line is a header skipped before the soil-layer blocks.
                Blgdata.KuiSun.KuiBne = CInt(Val(Mid(ChrData, 12, 11)))

                'jbk_sheetのために追加
                ChrData = sr.ReadLine  'gKC(k), vKC(k), sKC(2, Ks), bKC(1)

                ' Each pile's soil block holds a header, Np, a Syumen line, then eight lines per
                ' layer. Layers are indexed from 1 to Np.
                For ii = 1 To Blgdata.Kihon.KuiCount(0)
                    For jj = 1 To Blgdata.Kihon.KuiCount(1)
                        ChrData = sr.ReadLine

                        ' Np = 0 leaves only the three header lines for this pile.
                        ChrData = sr.ReadLine  'Kui.np
                        Pile(ii).KRow(jj).Doso.Np = CInt(Val(Mid(ChrData, 1, 11)))


                        ChrData = sr.ReadLine
                        'c_syumen
                        Pile(ii).KRow(jj).Doso.Syumen = CInt(Val(Mid(ChrData, 1, 11)))


                        ' Example: Np = 2 reads 16 layer lines, from Hyoko(1) to E0(2).
                        For j = 1 To Pile(ii).KRow(jj).Doso.Np

                            ChrData = sr.ReadLine
                            Pile(ii).KRow(jj).Doso.Hyoko(j) = Val(Mid(ChrData, 1, 11))

                            ChrData = sr.ReadLine  'Kui.C0(j)
                            Pile(ii).KRow(jj).Doso.C0(j) = Val(Mid(ChrData, 1, 11))


                            ChrData = sr.ReadLine  'Kui.kz(J)
                            Pile(ii).KRow(jj).Doso.kz(j) = Val(Mid(ChrData, 1, 11))


                            ChrData = sr.ReadLine  'Kui.c(J)
                            Pile(ii).KRow(jj).Doso.CKjun(j) = Val(Mid(ChrData, 1, 11))


                            ChrData = sr.ReadLine  'khn.cal(J)
                            Pile(ii).KRow(jj).Doso.khCal(j) = CInt(Val(Mid(ChrData, 1, 11)))


                            ChrData = sr.ReadLine
                            'N0(j), W_Na                     
                            Pile(ii).KRow(jj).Doso.N0(j) = Val(Mid(ChrData, 1, 11))


                            ' KH and E0 use a 15-character field, wider than the usual 11.
                            ChrData = sr.ReadLine
                            'KH_CK(j)                  
                            Pile(ii).KRow(jj).Doso.KH(j) = Val(Mid(ChrData, 1, 15))


                            ChrData = sr.ReadLine
                            'E0_CK(j)                  
                            Pile(ii).KRow(jj).Doso.E0(j) = Val(Mid(ChrData, 1, 15))
                        Next j
                    Next
                Next

                ' Three lines are read and Wm comes from the third. Hm and two EK switches come
                ' from the next line.
                ChrData = sr.ReadLine  'MT(*), Ma_Tk_Mx
                ChrData = sr.ReadLine  'FS(1) = 0
                ChrData = sr.ReadLine  'Setgn

                Blgdata.GPw.Wm = Val(Mid(ChrData, 1, 11))
                ChrData = sr.ReadLine
                Blgdata.GPw.Hm = Val(Mid(ChrData, 1, 11))

                ' These two switches share Hm's line at columns 12 and 23.
                Blgdata.Cal.sw_EK_Ykj = CInt(Val(Mid(ChrData, 12, 11)))      '2014/12/27 ver0.3.10 追加
                Blgdata.Cal.sw_EK_Ykp = CInt(Val(Mid(ChrData, 23, 11)))      '2015/09/10 ver0.3.10 下が０で上が１の時入力有、下が１で上が0の時入力無
                '追加入力データありの時下が０で上が１
                If CHK_SYS_VER < 32300 Then                                '2015/05/19 ver0.3.8以前歩道橋
                    ' Before 32300 the switches are fixed to 0 and 1.
                    Blgdata.Cal.sw_EK_Ykj = 0
                    Blgdata.Cal.sw_EK_Ykp = 1
                End If

                '  端子条件名
                ChrData = sr.ReadLine
                '  反力検索座標
                ChrData = sr.ReadLine

                ' Both Kenin entries take column 1 of the coordinate line, after a skipped name
                ' line.
                For j = 0 To 1
                    Blgdata.GPw.Kenin(j) = Val(Mid(ChrData, 1, 11))
                Next j


                'Kauを保持する
                For ii = 0 To 1
                    ' Only cells whose last two indices are equal are set: FKaju(j,0,0) and
                    ' FKaju(j,1,1) for j = 0 to 3, all from column 12.
                    For j = 0 To 3
                        Blgdata.GPw.FKaju(j, ii, ii) = Val(Mid(ChrData, 12, 11))           '2014/12/27
                    Next j
                Next

                '  境界・拘束条件
                ChrData = sr.ReadLine
                ' Both Setgn entries take one value.
                For j = 0 To 1
                    Blgdata.GPw.Setgn(j) = Val(Mid(ChrData, 1, 11))
                Next j


                '  境界・拘束条件名                                'Name_kui
                For j = 0 To 3
                    ' Four name lines fill row k of KT_Name, which is 0 here after the
                    ' reinforcement loop.
                    ChrData = sr.ReadLine   'Name_kui
                    Blgdata.GPw.KT_Name(k, j) = ChrData
                    ' An empty line gets the default name for its position, so the order of the
                    ' four lines matters.
                    If ChrData = "" Then
                        Select Case j
                            Case 0 : Blgdata.GPw.KT_Name(k, j) = "常時"
                            Case 1 : Blgdata.GPw.KT_Name(k, j) = "地震時"
                            Case 2 : Blgdata.GPw.KT_Name(k, j) = "牽引時"
                            Case 3 : Blgdata.GPw.KT_Name(k, j) = "接岸時"
                        End Select
                    End If
                Next
                'ここからジャケット

                'QUを保持する

                ChrData = sr.ReadLine

                ' After a skipped line, columns 1 and 12 give J_Kj_s(0) and (1), each mirrored
                ' into J_Kj_h.
                ChrData = sr.ReadLine

                For j = 0 To 1
                    Blgdata.GPw.J_Kj_s(j) = Val(Mid(ChrData, 1 + j * 11, 11))
                    Blgdata.GPw.J_Kj_h(j) = Blgdata.GPw.J_Kj_s(j)
                Next j

                ' The next line gives four flags and Qu.
                ChrData = sr.ReadLine


                Blgdata.GPw.sw_yat = CInt(Val(Mid(ChrData, 1, 11)))
                Blgdata.GPw.sw_ycl = CInt(Val(Mid(ChrData, 12, 11)))
                Blgdata.GPw.Qu = Val(Mid(ChrData, 23, 11))      '2014/12/27
                Blgdata.GPw.sw_zcl = CInt(Val(Mid(ChrData, 34, 11)))

                ' sw_yat is read but then always set to 1.
                Blgdata.GPw.sw_yat = 1

                'ｽｰﾊﾟｰﾄﾗｽ断面計算用追加項目
                'TKNumを保持する
                ChrData = sr.ReadLine
                ' TKNum counts the blocks that follow. ReDim Preserve keeps existing entries and
                ' sizes the array 0 to TKNum, and the loop fills 1 to TKNum.
                Blgdata.TKNum = CInt(Val(Mid(ChrData, 1, 11)))
                ' TKNum = 0 leaves a one-element array, and the loop below does not run.
                ReDim Preserve Blgdata.TK(Blgdata.TKNum)
                ' Each entry is initialised before reading. A block holds a name line, switches,
                ' Sers/STTK/KntJ, a skipped line, lengths, then the TKs and TKh lists.
                For ii = 1 To Blgdata.TKNum
                    Blgdata.TK(ii).Init()
                    'データ追加TKdata
                    ChrData = sr.ReadLine
                    Blgdata.TK(ii).Name = ChrData
                    ChrData = sr.ReadLine
                    ' All four sw_h entries take the single column-12 value.
                    Blgdata.TK(ii).sw_s = CInt(Val(Mid(ChrData, 1, 11)))
                    For j = 0 To 3
                        Blgdata.TK(ii).sw_h(j) = CInt(Val(Mid(ChrData, 12, 11)))
                    Next
                    ' The three values sit at columns 1, 12 and 23. The next line is skipped.
                    ChrData = sr.ReadLine
                    Blgdata.TK(ii).Sers = CInt(Val(Mid(ChrData, 1, 11)))
                    Blgdata.TK(ii).STTK = Val(Mid(ChrData, 1 + 11 * 1, 11))
                    Blgdata.TK(ii).KntJ = CInt(Val(Mid(ChrData, 1 + 11 * 2, 11)))
                    ' Sk_Ds is zeroed, not read.
                    ChrData = sr.ReadLine
                    ChrData = sr.ReadLine
                    Blgdata.TK(ii).TK_leng(0) = Val(Mid(ChrData, 1, 11))
                    Blgdata.TK(ii).TK_leng(1) = Val(Mid(ChrData, 12, 11))
                    For i = 0 To 1
                        Blgdata.TK(ii).Sk_Ds(i) = 0
                    Next

                    'データ追加TKsdata
                    ChrData = sr.ReadLine
                    ' Ns counts the lines that follow, five values each.
                    Blgdata.TK(ii).TKs.Ns = CInt(Val(Mid(ChrData, 1, 11)))
                    'データ追加
                    For i = 0 To Blgdata.TK(ii).TKs.Ns - 1
                        ChrData = sr.ReadLine
                        Blgdata.TK(ii).TKs.ddx(i) = Val(Mid(ChrData, 1, 11))
                        Blgdata.TK(ii).TKs.ddy(i) = Val(Mid(ChrData, 12, 11))
                        Blgdata.TK(ii).TKs.wdx(i) = Val(Mid(ChrData, 23, 11))
                        Blgdata.TK(ii).TKs.wdy(i) = Val(Mid(ChrData, 34, 11))
                        Blgdata.TK(ii).TKs.dpp(i) = Val(Mid(ChrData, 45, 11))
                    Next i

                    'データ追加TKhdata
                    For i = 0 To 1
                        ' Two TKh groups follow, each a count line then that many two-value lines.
                        ChrData = sr.ReadLine
                        Blgdata.TK(ii).TKh(i).Ns = CInt(Val(Mid(ChrData, 1, 11)))
                        'データ追加
                        For j = 0 To Blgdata.TK(ii).TKh(i).Ns - 1
                            ChrData = sr.ReadLine
                            Blgdata.TK(ii).TKh(i).DDx(j) = Val(Mid(ChrData, 1, 11))
                            Blgdata.TK(ii).TKh(i).Dpp(j) = Val(Mid(ChrData, 12, 11))
                        Next j
                    Next i
                Next ii

                ' One line is skipped before both Redim routines run. TKNum and the counts read
                ' above are already set at that point.
                ChrData = sr.ReadLine  ''MT(k), Ma_Tk_Mx

                ' These run before the section-force blocks below, which write into DHH and DHT.
                Blgdata.Redim_KT_DMN_Hr_Data()
                Blgdata.Redim_KT_GYK_Hr_Data()
                'ここから鉄筋段面計算

                If CHK_SYS_VER <= 31000 Then

                    ' Old files are read but not stored. For each direction, two lines per pile
                    ' then two per gap. Example: KuiCount = (3, 2) skips 10 + 6 = 16 lines.
                    For jj = 0 To 1
                        For i = 0 To Blgdata.Kihon.KuiCount(jj) - 1
                            ChrData = sr.ReadLine
                            ChrData = sr.ReadLine
                        Next i
                    Next jj

                    ' Gap count per direction is KuiCount - 1.
                    For jj = 0 To 1
                        For i = 0 To Blgdata.Kihon.KuiCount(jj) - 2
                            ChrData = sr.ReadLine
                            ChrData = sr.ReadLine
                        Next i
                    Next jj
                Else

                    ' Newer layout: for each of the Num(2) spans there are Num(0) M/S line pairs
                    ' into KP(0), then Num(0) - 1 pairs into KP(1). Only the span equal to HoH(0)
                    ' is stored.
                    For j = 0 To Blgdata.Num(2) - 1
                        For i = 0 To Blgdata.Num(0) - 1
                            ' Every line is read even when not stored, which keeps the reader
                            ' aligned.
                            ChrData = sr.ReadLine
                            ' Each line holds eight 11-character fields. Pair ii is at 1 + 22*ii,
                            ' and n adds 11. Example: ii = 2, n = 1 gives column 56.
                            If j = Blgdata.Kihon.HoH(0 + 0) Then
                                For ii = 0 To 3
                                    For n = 0 To 1
                                        Blgdata.DHH(0).KP(0).Dmn(i).M(ii, n) = Val(Mid(ChrData, 1 + ii * 22 + n * 11, 11))
                                    Next
                                Next
                            End If
                            'もういちど
                            ChrData = sr.ReadLine
                            If j = Blgdata.Kihon.HoH(0 + 0) Then
                                For ii = 0 To 3
                                    For n = 0 To 1
                                        Blgdata.DHH(0).KP(0).Dmn(i).S(ii, n) = Val(Mid(ChrData, 1 + ii * 22 + n * 11, 11))
                                    Next
                                Next
                            End If
                        Next i
                        ' One pair fewer than the first pass, matching the Num - 1 gap entries.
                        For i = 0 To Blgdata.Num(0) - 2
                            '折り返し後
                            ChrData = sr.ReadLine
                            If j = Blgdata.Kihon.HoH(0 + 0) Then
                                For ii = 0 To 3
                                    For n = 0 To 1
                                        Blgdata.DHH(0).KP(0 + 1).Dmn(i).M(ii, n) = Val(Mid(ChrData, 1 + ii * 22 + n * 11, 11))
                                    Next
                                Next
                            End If
                            'もういちど
                            ChrData = sr.ReadLine
                            If j = Blgdata.Kihon.HoH(0 + 0) Then
                                For ii = 0 To 3
                                    For n = 0 To 1
                                        Blgdata.DHH(0).KP(0 + 1).Dmn(i).S(ii, n) = Val(Mid(ChrData, 1 + ii * 22 + n * 11, 11))
                                    Next
                                Next
                            End If
                        Next i
                    Next j

                    ' The same layout with the directions swapped: Num(0) outer, Num(2) inner,
                    ' stored into DHT when the outer index equals HoT(0).
                    For j = 0 To Blgdata.Num(0) - 1
                        For i = 0 To Blgdata.Num(2) - 1
                            ChrData = sr.ReadLine

                            ' Match on HoT(0) here, not HoH(0).
                            If j = Blgdata.Kihon.HoT(0 + 0) Then
                                For ii = 0 To 3
                                    For n = 0 To 1
                                        Blgdata.DHT(0).KP(0).Dmn(i).M(ii, n) = Val(Mid(ChrData, 1 + ii * 22 + n * 11, 11))
                                    Next
                                Next
                            End If
                            'もういちど
                            ChrData = sr.ReadLine
                            If j = Blgdata.Kihon.HoT(0 + 0) Then
                                For ii = 0 To 3
                                    For n = 0 To 1
                                        Blgdata.DHT(0).KP(0).Dmn(i).S(ii, n) = Val(Mid(ChrData, 1 + ii * 22 + n * 11, 11))
                                    Next
                                Next
                            End If

                        Next
                        ' Num(2) - 1 pairs for KP(1) of DHT.
                        For i = 0 To Blgdata.Num(2) - 2
                            '折り返し後
                            ChrData = sr.ReadLine

                            If j = Blgdata.Kihon.HoT(0 + 0) Then
                                For ii = 0 To 3
                                    For n = 0 To 1
                                        Blgdata.DHT(0).KP(0 + 1).Dmn(i).M(ii, n) = Val(Mid(ChrData, 1 + ii * 22 + n * 11, 11))
                                    Next
                                Next
                            End If
                            'もういちど
                            ChrData = sr.ReadLine

                            If j = Blgdata.Kihon.HoT(0 + 0) Then
                                For ii = 0 To 3
                                    For n = 0 To 1
                                        Blgdata.DHT(0).KP(0 + 1).Dmn(i).S(ii, n) = Val(Mid(ChrData, 1 + ii * 22 + n * 11, 11))
                                    Next
                                Next
                            End If
                        Next i
                    Next j
                End If

                '「杭頭モーメント」から解析を回した場合と同じになるように符号を変更する。2014/12/30
                If CHK_SYS_VER <= 32300 Then                    '!= を <= に変更

                    ' Files at or below 32300 get the second value of every M and S pair negated,
                    ' in both KP sets of DHH(0) and DHT(0).
                    n = 1

                    ' The bounds match the stored ranges above: Num(0) and Num(0) - 1 for DHH,
                    ' then Num(2) and Num(2) - 1 for DHT.
                    For i = 0 To Blgdata.Num(0) - 1
                        For j = 0 To 3
                            Blgdata.DHH(0).KP(0).Dmn(i).M(j, n) = Blgdata.DHH(0).KP(0).Dmn(i).M(j, n) * -1
                            Blgdata.DHH(0).KP(0).Dmn(i).S(j, n) = Blgdata.DHH(0).KP(0).Dmn(i).S(j, n) * -1
                        Next
                    Next

                    For i = 0 To Blgdata.Num(0) - 2
                        For j = 0 To 3
                            Blgdata.DHH(0).KP(0 + 1).Dmn(i).M(j, n) = Blgdata.DHH(0).KP(0 + 1).Dmn(i).M(j, n) * -1
                            Blgdata.DHH(0).KP(0 + 1).Dmn(i).S(j, n) = Blgdata.DHH(0).KP(0 + 1).Dmn(i).S(j, n) * -1
                        Next
                    Next


                    For i = 0 To Blgdata.Num(2) - 1
                        For j = 0 To 3
                            Blgdata.DHT(0).KP(0).Dmn(i).M(j, n) = Blgdata.DHT(0).KP(0).Dmn(i).M(j, n) * -1
                            Blgdata.DHT(0).KP(0).Dmn(i).S(j, n) = Blgdata.DHT(0).KP(0).Dmn(i).S(j, n) * -1
                        Next
                    Next

                    For i = 0 To Blgdata.Num(2) - 2
                        For j = 0 To 3
                            Blgdata.DHT(0).KP(0 + 1).Dmn(i).M(j, n) = Blgdata.DHT(0).KP(0 + 1).Dmn(i).M(j, n) * -1
                            Blgdata.DHT(0).KP(0 + 1).Dmn(i).S(j, n) = Blgdata.DHT(0).KP(0 + 1).Dmn(i).S(j, n) * -1
                        Next
                    Next
                End If


                ' Two groups are consumed without storing anything: a skipped line, a count line,
                ' then that many lines.
                For j = 0 To 1
                    'データ追加
                    ChrData = sr.ReadLine
                    'データ追加
                    ChrData = sr.ReadLine
                    ' A count of 0 or less skips only the two lines above.
                    For i = 0 To CInt(Val(Mid(ChrData, 1, 11))) - 1

                        'データ行追加
                        ChrData = sr.ReadLine  'gsint(i,)
                    Next i
                Next j

                'データ追加
                ChrData = sr.ReadLine

                ' After a skipped line, yHH gives the number of PYhh lines. The same pattern
                ' follows for yHT.
                ChrData = sr.ReadLine
                Blgdata.GPw.yHH = CInt(Val(Mid(ChrData, 1, 11)))

                For n = 0 To Blgdata.GPw.yHH - 1
                    'データ行追加
                    ChrData = sr.ReadLine  'PYhh(0,)
                    Blgdata.GPw.PYhh(0, n) = Val(Mid(ChrData, 1, 11))

                Next n
                'データ追加
                ChrData = sr.ReadLine
                ' Both lists go into row 0 of their arrays.
                Blgdata.GPw.yHT = CInt(Val(Mid(ChrData, 1, 11)))

                For n = 0 To Blgdata.GPw.yHT - 1
                    'データ行追加
                    ChrData = sr.ReadLine  'PYht(0,)
                    Blgdata.GPw.PYht(0, n) = Val(Mid(ChrData, 1, 11))

                Next n

                ' CaseName is cleared here and again before the optional case block, so names from
                ' an earlier load never survive.
                For jj = 0 To 3
                    For i = 0 To 4
                        Blgdata.Cal.CaseName(jj, i) = ""
                    Next
                Next

                'データ追加 kHT = sw_HR_eta1
                ChrData = sr.ReadLine
                'データ追加 kHH = sw_HR_eta0
                ChrData = sr.ReadLine

                ' Both CbFB grids are zeroed first, so cells the lines below do not reach stay 0.
                For jj = 0 To 3
                    For i = 0 To 4
                        Blgdata.CbFB.Kke(jj, i) = 0
                    Next
                Next

                For jj = 0 To 2
                    For i = 0 To 3
                        Blgdata.CbFB.Kss(jj, i) = 0
                    Next
                Next

                ' Four Kke lines and three Kss lines use 5-character fields. Field i starts at 1 +
                ' 5i.
                For jj = 0 To 3
                    ChrData = sr.ReadLine

                    For i = 0 To 4
                        ' Example: i = 3 reads columns 16 to 20.
                        Blgdata.CbFB.Kke(jj, i) = CInt(Val(Mid(ChrData, 1 + 5 * i, 5)))
                    Next
                Next

                For jj = 0 To 2
                    ChrData = sr.ReadLine
                    For i = 0 To 3
                        Blgdata.CbFB.Kss(jj, i) = CInt(Val(Mid(ChrData, 1 + 5 * i, 5)))
                    Next
                Next

                ' All four CbHr grids are zeroed. Only CbHr(0) and CbHr(2) are refilled below, and
                ' only Kss rows 0 to 3.
                For jj = 0 To 3
                    For i = 0 To 6
                        For n = 0 To 15
                            Blgdata.CbHr(jj).Kke(i, n) = 0
                        Next n
                    Next i
                    ' Kss rows 4 and 5 are not read from the file, so they stay 0 after this.
                    For i = 0 To 5
                        For n = 0 To 15
                            Blgdata.CbHr(jj).Kss(i, n) = 0
                        Next n
                    Next i
                Next jj

                ' Field i of a CbHr line goes to column IntData(i). Fields 0 to 5 fill columns 0
                ' and 2 to 6, fields 6 to 13 fill 8 to 15, and field 14 fills column 7. Column 1
                ' is never written, so it stays 0.
                IntData(0) = 0 : IntData(1) = 2 : IntData(2) = 3 : IntData(3) = 4 : IntData(4) = 5 : IntData(5) = 6
                IntData(6) = 8 : IntData(7) = 9 : IntData(8) = 10 : IntData(9) = 11 : IntData(10) = 12 : IntData(11) = 13 : IntData(12) = 14 : IntData(13) = 15
                IntData(14) = 7

                ' A header line comes before the CbHr data in both layouts.
                ChrData = sr.ReadLine
                ' Before 32200 there is one 7 + 4 line block per span, and only the block at
                ' HoH(0) or HoT(0) is stored. Newer files hold just one block per grid, 22 lines
                ' in total.
                If CHK_SYS_VER < 32200 Then                                        '2017/08/27

                    For jj = 0 To Blgdata.Num(2) - 1
                        For ii = 0 To 6

                            ChrData = sr.ReadLine
                            ' All eleven lines of every span are read, and only the matching
                            ' span's values are kept.
                            If Blgdata.Kihon.HoH(0 + 0) = jj Then
                                For i = 0 To 14
                                    Blgdata.CbHr(0).Kke(ii, IntData(i)) = CInt(Val(Mid(ChrData, 1 + i * 5, 5)))
                                Next i
                            End If
                        Next ii

                        For ii = 0 To 3

                            ChrData = sr.ReadLine

                            If Blgdata.Kihon.HoH(0 + 0) = jj Then
                                For i = 0 To 14
                                    Blgdata.CbHr(0).Kss(ii, IntData(i)) = CInt(Val(Mid(ChrData, 1 + i * 5, 5)))
                                Next i
                            End If
                        Next ii
                    Next jj


                    ' The second pass covers the Num(0) spans of the other direction into CbHr(2),
                    ' matching HoT(0).
                    For jj = 0 To Blgdata.Num(0) - 1
                        For ii = 0 To 6

                            ChrData = sr.ReadLine
                            If Blgdata.Kihon.HoT(0 + 0) = jj Then
                                For i = 0 To 14
                                    Blgdata.CbHr(2).Kke(ii, IntData(i)) = CInt(Val(Mid(ChrData, 1 + i * 5, 5)))
                                Next i
                            End If
                        Next ii

                        For ii = 0 To 3

                            ChrData = sr.ReadLine

                            If Blgdata.Kihon.HoT(0 + 0) = jj Then
                                For i = 0 To 14
                                    Blgdata.CbHr(2).Kss(ii, IntData(i)) = CInt(Val(Mid(ChrData, 1 + i * 5, 5)))
                                Next i
                            End If
                        Next ii
                    Next jj
                Else
                    ' Newer layout: 7 Kke and 4 Kss lines for CbHr(0), then the same for CbHr(2).
                    For ii = 0 To 6

                        ChrData = sr.ReadLine
                        For i = 0 To 14
                            Blgdata.CbHr(0).Kke(ii, IntData(i)) = CInt(Val(Mid(ChrData, 1 + i * 5, 5)))
                        Next i
                    Next ii

                    For ii = 0 To 3

                        ChrData = sr.ReadLine
                        For i = 0 To 14
                            Blgdata.CbHr(0).Kss(ii, IntData(i)) = CInt(Val(Mid(ChrData, 1 + i * 5, 5)))
                        Next i
                    Next ii


                    For ii = 0 To 6

                        ChrData = sr.ReadLine
                        For i = 0 To 14
                            Blgdata.CbHr(2).Kke(ii, IntData(i)) = CInt(Val(Mid(ChrData, 1 + i * 5, 5)))
                        Next i
                    Next ii

                    For ii = 0 To 3

                        ChrData = sr.ReadLine
                        For i = 0 To 14
                            Blgdata.CbHr(2).Kss(ii, IntData(i)) = CInt(Val(Mid(ChrData, 1 + i * 5, 5)))
                        Next i
                    Next ii

                End If

                '①	2017/07/31 追加   2018/08/18 ver400旧 評価点をアップ
                If CHK_SYS_VER >= 31004 Then
                    ' From 31004 on, a header is followed by a pile list whose kind depends on nn
                    ' from the Hr choice near the top.
                    ChrData = sr.ReadLine
                    ' A nonzero nn (first field on that line was 0) reads KuiCount(1) values into
                    ' KSHT(0, 0..). Otherwise KuiCount(0) values go into KSHH(0, 1..), which
                    ' starts at index 1.
                    If nn <> 0 Then
                        Blgdata.Cal.sw_KuiNum(0 + 2) = 1
                        For i = 0 To Blgdata.Kihon.KuiCount(0 + 1) - 1
                            ChrData = sr.ReadLine
                            Blgdata.Cal.KSHT(0, i) = Val(Mid(ChrData, 1, 11))
                        Next
                    Else
                        ' This branch sets sw_KuiNum(0) and fills KSHH.
                        Blgdata.Cal.sw_KuiNum(0) = 1
                        For i = 1 To Blgdata.Kihon.KuiCount(0 + 0)
                            ChrData = sr.ReadLine
                            Blgdata.Cal.KSHH(0, i) = Val(Mid(ChrData, 1, 11))
                        Next
                    End If
                End If
                '①	2017/07/31 追加

                'データ行追加
                'ver412追加:地盤反力度の推定のための載荷条件の追加
                For jj = 0 To 3
                    For i = 0 To 4
                        Blgdata.Cal.CaseName(jj, i) = ""
                    Next
                Next

                ' alf is zeroed so files at or below 32101, which lack these lines, leave it at 0.
                Blgdata.Kihon.alf(0) = 0
                Blgdata.Kihon.alf(1) = 0
                'データ行追加 Data2_FB
                If CHK_SYS_VER > 32101 Then   'ver401　ver400旧変更 ２０１７/08/17

                    'データ行追加
                    For i = 0 To 1
                        ' Two alf lines, then a skipped case-title line, then five case names into
                        ' row k, which is 0 here.
                        ChrData = sr.ReadLine
                        Blgdata.Kihon.alf(i) = Val(Mid(ChrData, 1, 11))
                    Next
                    'データ行追加 :ケース名"
                    ChrData = sr.ReadLine
                    'データ行追加 Data3_FB
                    For i = 0 To 4
                        ' The name text is stored as read, without trimming.
                        ChrData = sr.ReadLine
                        'データ行追加 CaseName
                        Blgdata.Cal.CaseName(k, i) = ChrData
                        '『ケース１』などの用語はユーザ設定とはしない。
                        If ChrData = "地盤反力係数の推定に用いる係数α(E0値→Kh値)" Then
                            ' A line that equals this fixed label is stored as empty.
                            Blgdata.Cal.CaseName(k, i) = ""
                        End If
                    Next i

                End If

                ' Both calls run only after the whole file has been read, so they see the fully
                ' loaded Blgdata and Pile.
                Copy_KuiData()

                ' Blgdata and Chk_Blg are passed in this order, after loading.
                Call Copy_Blgdata(Blgdata, Chk_Blg)

                '2005/05/12
                sr.Close()

                ' Both dirty markers are cleared only on a complete read. Early returns and
                ' failures leave them as they were.
                FState.Dirty = 0
                Dirty_state = 0
            End Using
        Catch ex As Exception
            ' The exception text is added to the message on a new line, and 1 is returned. The
            ' caller gets the same code as for single-pile data.
            AS_MSG("ファイルの読み込みに失敗しました" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "データエラー", Nothing)
            Return 1
        End Try
        ' Reached only after the whole file has been read, since an exception above returns 1.
        Return 0

    End Function

End Module
