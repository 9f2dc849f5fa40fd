''' <summary>
''' XMLを読み込みできる場所
''' </summary>
Public Class AS_Root

    ''' <summary>
    ''' 基本設定-RC横桟橋
    ''' </summary>
    <Xml.Serialization.XmlRoot("基本設定-RC横桟橋")>
    Public Class RCKihon

        '寸法
        <Xml.Serialization.XmlElement("上部工-延長")>
        Public B_Length As Double 'Ｂ

        ''' <summary>
        ''' B_Width pairs with B_Length above. Init zeros both, so a document that omits either
        ''' element deserializes with 0.0, because XmlSerializer leaves absent elements at the
        ''' values the constructor set.
        ''' </summary>
        <Xml.Serialization.XmlElement("上部工-幅")>
        Public B_Width As Double 'Ｌ

        ''' <summary>
        ''' nHr_HH and nHr_HT are plain counts. No code in this document compares them with the
        ''' length of any list, such as the beam-width lists in J_Hari.
        ''' </summary>
        <Xml.Serialization.XmlElement("法線平行方向の梁の列数")>
        Public nHr_HH As Integer '梁数

        <Xml.Serialization.XmlElement("法線直角方向の梁の列数")>
        Public nHr_HT As Integer '梁数

        <Xml.Serialization.XmlElement("舗装厚")>
        Public HosoAtsu As Double '舗装厚

        <Xml.Serialization.XmlElement("渡版厚")>
        Public W_Atsu As Double '渡版厚

        <Xml.Serialization.XmlElement("渡版幅")>
        Public W_Width As Double '渡版幅

        <Xml.Serialization.XmlElement("渡版舗装厚")>
        Public WHAtsu As Double '渡版舗装厚

        <Xml.Serialization.XmlElement("上部工勾配")>
        Public Epron As Double '上部工勾配

        <Xml.Serialization.XmlElement("渡版勾配")>
        Public WEpron As Double '渡版勾配

        ''' <summary>
        ''' nKui_HH and nKui_HT, like the beam counts, are stored independently of T_Kui and Y_Kui.
        ''' Nothing here keeps a count equal to its list's Count.
        ''' </summary>
        <Xml.Serialization.XmlElement("法線平行方向の杭の列数")>
        Public nKui_HH As Integer

        <Xml.Serialization.XmlElement("法線直角方向の杭の列数")>
        Public nKui_HT As Integer

        ''' <summary>
        ''' XmlArray plus XmlArrayItem gives the wrapped form: one container element holding one 杭間隔
        ''' element per value, in list order. Most other lists in this file use XmlElement instead,
        ''' which writes the items as flat repeated elements with no container.
        ''' </summary>
        <Xml.Serialization.XmlArray("法線平行方向の杭間隔")>
        <Xml.Serialization.XmlArrayItem("杭間隔")>
        Public T_Kui As New List(Of Double)

        ''' <summary>
        ''' Y_Kui reuses the item name 杭間隔. That is unambiguous because each container element
        ''' scopes its own items.
        ''' </summary>
        <Xml.Serialization.XmlArray("法線直角方向の杭間隔")>
        <Xml.Serialization.XmlArrayItem("杭間隔")>
        Public Y_Kui As New List(Of Double)

        ''' <summary>
        ''' XmlSerializer needs this public parameterless constructor and runs it before filling
        ''' fields. Init's values therefore become the defaults for anything the XML leaves out.
        ''' </summary>
        Sub New()
            Init()
        End Sub

        ''' <summary>
        ''' Init resets every field. The two lists are cleared in place rather than replaced, so any
        ''' outside reference to T_Kui or Y_Kui sees the emptied list.
        ''' </summary>
        Public Sub Init()
            B_Length = 0.0
            B_Width = 0.0
            nHr_HH = 0
            nHr_HT = 0
            HosoAtsu = 0.0
            W_Atsu = 0.0
            W_Width = 0.0
            WHAtsu = 0.0
            Epron = 0.0
            WEpron = 0.0
            nKui_HH = 0
            nKui_HT = 0
            ' Clear depends on the list object created by the field initializer. VB runs field
            ' initializers before the constructor body calls Init, so the list exists here on the
            ' construction path.
            T_Kui.Clear()
            Y_Kui.Clear()
        End Sub
    End Class

    ''' <summary>
    ''' 補足情報-RC横桟橋
    ''' </summary>
    <Xml.Serialization.XmlRoot("補足情報-RC横桟橋")>
    Public Class RCHosoku

        ''' <summary>
        ''' Init sets G_Name to an empty string rather than Nothing, so a fresh instance has a
        ''' non-null name.
        ''' </summary>
        <Xml.Serialization.XmlElement("業務名称")>
        Public G_Name As String '業務名称

        ''' <summary>
        ''' S_Syurui and S_Sekkei are integer codes that nothing in this file interprets. Init sets
        ''' both to 0.
        ''' </summary>
        <Xml.Serialization.XmlElement("桟橋種類")>
        Public S_Syurui As Integer '桟橋種類

        <Xml.Serialization.XmlElement("設計法")>
        Public S_Sekkei As Integer '設計法

        ''' <summary>
        ''' Jobu_Up and Jobu_Dw are two independent doubles. No ordering between them is enforced in
        ''' this class.
        ''' </summary>
        <Xml.Serialization.XmlElement("上部工天端高")>
        Public Jobu_Up As Double '上部工天端高

        <Xml.Serialization.XmlElement("上部工下端高")>
        Public Jobu_Dw As Double '上部工下端高

        <Xml.Serialization.XmlElement("設計水位")>
        Public S_Choi As Double '設計水位

        <Xml.Serialization.XmlElement("設計海底面-前面")>
        Public F_Suishin As Double '設計海底面-前面

        <Xml.Serialization.XmlElement("設計海底面-背面")>
        Public B_Suishin As Double '設計海底面-背面

        ''' <summary>
        ''' KobaiPosS and KobaiPosE are stored separately and are not checked against each other.
        ''' </summary>
        <Xml.Serialization.XmlElement("法勾配開始位置")>
        Public KobaiPosS As Double '法勾配開始位置

        <Xml.Serialization.XmlElement("法勾配終点位置")>
        Public KobaiPosE As Double '法勾配終点位置

        ''' <summary>
        ''' Same pattern as RCKihon: the constructor delegates to Init, so the deserialization
        ''' defaults and a reset match exactly.
        ''' </summary>
        Sub New()
            Init()
        End Sub

        Public Sub Init()
            G_Name = ""
            S_Syurui = 0
            S_Sekkei = 0
            Jobu_Up = 0.0
            Jobu_Dw = 0.0
            S_Choi = 0.0
            F_Suishin = 0.0
            B_Suishin = 0.0
            KobaiPosS = 0.0
            KobaiPosE = 0.0
        End Sub

    End Class

    ''' <summary>
    ''' 梁設定
    ''' </summary>
    <Xml.Serialization.XmlRoot("梁設定")>
    Public Class J_Hari

        ''' <summary>
        ''' HH and HT are different types with identical field names. Code written against one
        ''' direction compiles against the other only by name, while the XML element names for the
        ''' side fields differ (左/右 versus 海側/陸側).
        ''' </summary>
        <Xml.Serialization.XmlElement("法線平行方向")>
        Public HH As New J_Hr_HH

        <Xml.Serialization.XmlElement("法線直角方向")>
        Public HT As New J_Hr_HT

        ''' <summary>
        ''' HC is built by its field initializer. Hanc declares no constructor or Init of its own,
        ''' so its parts are set up only by their own initializers and constructors.
        ''' </summary>
        <Xml.Serialization.XmlElement("ハンチ")>
        Public HC As New Hanc()

        '初期化
        Public Sub Init()
            ' Init resets the two beam directions only. HC is not reached, so every hanch setting
            ' keeps its current values across a call to J_Hari.Init.
            HH.Init()
            HT.Init()
        End Sub

        ''' <summary>
        ''' 法線平行方向
        ''' </summary>
        <Xml.Serialization.XmlRoot("法線平行方向")>
        Public Class J_Hr_HH

            ''' <summary>
            ''' hariPSW is an integer selector. Both hps and hpa are serialized whatever it holds,
            ''' as long as neither has been set to Nothing.
            ''' </summary>
            <Xml.Serialization.XmlElement("設定方法選択SW")>
            Public hariPSW As Integer '設定方法選択SW

            ''' <summary>
            ''' hps holds the dimension-based settings; each field's meaning can be read from its
            ''' element name in J_Hr_Size_HH.
            ''' </summary>
            <Xml.Serialization.XmlElement("寸法指定")>
            Public hps As New J_Hr_Size_HH

            ''' <summary>
            ''' hpa holds lists of per-element detailed data for small beams and beams.
            ''' </summary>
            <Xml.Serialization.XmlElement("詳細設定")>
            Public hpa As New J_HrAdv_HH

            Sub New()
                Init()
            End Sub

            ''' <summary>
            ''' Init resets the selector and then both child objects in place. The hps and hpa
            ''' instances stay the same objects; only their contents change.
            ''' </summary>
            Public Sub Init()
                hariPSW = 0
                hps.Init()
                hpa.Init()
            End Sub

            ''' <summary>
            ''' 寸法指定
            ''' </summary>
            <Xml.Serialization.XmlRoot("寸法指定")>
            Public Class J_Hr_Size_HH
                ''' <summary>
                ''' hpw is a wrapped array: a 梁幅 container holding one 幅 per width. Set_hpwData is
                ''' the helper that sizes it.
                ''' </summary>
                <Xml.Serialization.XmlArray("梁幅")>
                <Xml.Serialization.XmlArrayItem("幅")>
                Public hpw As New List(Of Double) '梁幅
                ''' <summary>
                ''' hph here is a single Double for the beam height. In J_HrAdv_HH the same name is
                ''' a list of beam entries.
                ''' </summary>
                <Xml.Serialization.XmlElement("梁高")>
                Public hph As Double '梁高
                ''' <summary>
                ''' The hplk* fields map to the 左 (left) small-beam elements, and the hprk* fields
                ''' map to the 右 (right) ones.
                ''' </summary>
                <Xml.Serialization.XmlElement("左小梁幅")>
                Public hplkw As Double '左小梁幅
                <Xml.Serialization.XmlElement("左小梁高")>
                Public hplkh As Double '左小梁高
                <Xml.Serialization.XmlElement("右小梁幅")>
                Public hprkw As Double '右小梁幅
                <Xml.Serialization.XmlElement("右小梁高")>
                Public hprkh As Double '右小梁高
                ''' <summary>
                ''' hplkk and hprkk are integer shape codes for the left and right small beams.
                ''' Their values are not interpreted in this file.
                ''' </summary>
                <Xml.Serialization.XmlElement("左小梁形状")>
                Public hplkk As Integer '左小梁形状
                <Xml.Serialization.XmlElement("右小梁形状")>
                Public hprkk As Integer '右小梁形状

                ''' <summary>
                ''' The constructor runs Init after the field initializer has created hpw, so the
                ''' list exists before it is cleared.
                ''' </summary>
                Sub New()
                    Init()
                End Sub

                '初期化
                Public Sub Init()
                    ' Init empties hpw rather than resizing it. Code that expects one width per
                    ' column must call Set_hpwData again after Init.
                    hpw.Clear()
                    hph = 0.0
                    hplkw = 0.0
                    hplkh = 0.0
                    hprkw = 0.0
                    hprkh = 0.0
                    hplkk = 0
                    hprkk = 0
                End Sub

                '列数
                Public Sub Set_hpwData(ByVal n As Integer)
                    ' Set_hpwData discards any existing widths and appends n zeros. For example, n
                    ' = 3 gives [0.0, 0.0, 0.0]. For n = 0 or a negative n, the loop from 0 To n -
                    ' 1 never runs and the list stays empty.
                    hpw.Clear()
                    For Cnt As Integer = 0 To n - 1
                        hpw.Add(0.0)
                    Next
                End Sub
            End Class

            ''' <summary>
            ''' 詳細設定
            ''' </summary>
            <Xml.Serialization.XmlRoot("詳細設定")>
            Public Class J_HrAdv_HH
                ''' <summary>
                ''' XmlElement on a List writes each item as a repeated 小梁 element directly under
                ''' 詳細設定, with no wrapper. On reading, items are appended in document order.
                ''' </summary>
                <Xml.Serialization.XmlElement("小梁")>
                Public hpk As New List(Of J_HrsAdv_HH)

                ''' <summary>
                ''' hph is a list of beam entries here, while in J_Hr_Size_HH it is a Double. Each
                ''' class keeps its own meaning for the name.
                ''' </summary>
                <Xml.Serialization.XmlElement("梁")>
                Public hph As New List(Of J_HrmAdv_HH)

                Sub New()
                    Init()
                End Sub

                ''' <summary>
                ''' Init drops all entries without resetting them individually. Any entry objects
                ''' still referenced elsewhere keep their values.
                ''' </summary>
                Sub Init()
                    hpk.Clear()
                    hph.Clear()
                End Sub

                ''' <summary>
                ''' 小梁
                ''' </summary>
                <Xml.Serialization.XmlRoot("小梁")>
                Public Class J_HrsAdv_HH

                    ''' <summary>
                    ''' hpke holds this small beam's elements as flat repeated 要素 elements, in list
                    ''' order.
                    ''' </summary>
                    <Xml.Serialization.XmlElement("要素")>
                    Public hpke As New List(Of J_HrsAdvData_HH)

                    ''' <summary>
                    ''' hpkk is one integer shape code that applies to the whole small-beam entry,
                    ''' not to each element.
                    ''' </summary>
                    <Xml.Serialization.XmlElement("小梁形状")>
                    Public hpkk As Integer '小梁形状

                    Sub New()
                        Init()
                    End Sub

                    Sub Init()
                        hpke.Clear()
                        hpkk = 0
                    End Sub

                    ''' <summary>
                    ''' Set_AdvData builds one element and appends it. The arguments map as x to 位置,
                    ''' h to 高さ, b to 幅, bl to 幅-左 and br to 幅-右. There is no sorting or duplicate
                    ''' check, so calls with the same x add separate entries in call order.
                    ''' Parameter b has no ByVal keyword, but VB passes by value by default.
                    ''' </summary>
                    Public Sub Set_AdvData(ByVal x As Double, ByVal h As Double, b As Double, ByVal bl As Double, ByVal br As Double)
                        ' A new instance is created on every call, so appended entries never share
                        ' an object. Its constructor zeros all fields before they are overwritten
                        ' below.
                        Dim adad As New J_HrsAdvData_HH()
                        adad.hpkel = x
                        adad.hpkeh = h
                        adad.hpkew = b
                        adad.hpkewl = bl
                        adad.hpkewr = br
                        hpke.Add(adad)
                    End Sub

                    ''' <summary>
                    ''' 要素
                    ''' </summary>
                    <Xml.Serialization.XmlRoot("要素")>
                    Public Class J_HrsAdvData_HH
                        ''' <summary>
                        ''' The five doubles mirror Set_AdvData's arguments. XmlRoot 要素 matters only
                        ''' when this class is serialized as the document root; as a list item, the
                        ''' 要素 name comes from the XmlElement on hpke.
                        ''' </summary>
                        <Xml.Serialization.XmlElement("位置")>
                        Public hpkel As Double

                        <Xml.Serialization.XmlElement("高さ")>
                        Public hpkeh As Double

                        <Xml.Serialization.XmlElement("幅")>
                        Public hpkew As Double

                        <Xml.Serialization.XmlElement("幅-左")>
                        Public hpkewl As Double

                        <Xml.Serialization.XmlElement("幅-右")>
                        Public hpkewr As Double

                        ''' <summary>
                        ''' Constructor and Init zero all five values, so an element missing any
                        ''' child in the XML reads that child as 0.0.
                        ''' </summary>
                        Sub New()
                            Init()
                        End Sub

                        '初期化
                        Public Sub Init()
                            hpkel = 0.0
                            hpkeh = 0.0
                            hpkew = 0.0
                            hpkewl = 0.0
                            hpkewr = 0.0
                        End Sub

                    End Class

                End Class

                ''' <summary>
                ''' 梁
                ''' </summary>
                <Xml.Serialization.XmlRoot("梁")>
                Public Class J_HrmAdv_HH

                    ''' <summary>
                    ''' hphe holds the main beam's elements as flat repeated 要素 elements.
                    ''' </summary>
                    <Xml.Serialization.XmlElement("要素")>
                    Public hphe As New List(Of J_HrmAdvData_HH)

                    Sub New()
                        Init()
                    End Sub

                    Sub Init()
                        hphe.Clear()
                    End Sub

                    ''' <summary>
                    ''' Same mapping and append-only behaviour as the small-beam Set_AdvData, but
                    ''' the elements are written into hphe for the main beam.
                    ''' </summary>
                    Public Sub Set_AdvData(ByVal x As Double, ByVal h As Double, b As Double, ByVal bl As Double, ByVal br As Double)
                        Dim adad As New J_HrmAdvData_HH()
                        adad.hphel = x
                        adad.hpheh = h
                        adad.hphew = b
                        adad.hphewl = bl
                        adad.hphewr = br
                        hphe.Add(adad)
                    End Sub

                    ''' <summary>
                    ''' 要素
                    ''' </summary>
                    <Xml.Serialization.XmlRoot("要素")>
                    Public Class J_HrmAdvData_HH
                        ''' <summary>
                        ''' Field names use the hphe prefix, but the XML names 位置, 高さ, 幅, 幅-左 and
                        ''' 幅-右 match the small-beam element exactly.
                        ''' </summary>
                        <Xml.Serialization.XmlElement("位置")>
                        Public hphel As Double

                        <Xml.Serialization.XmlElement("高さ")>
                        Public hpheh As Double

                        <Xml.Serialization.XmlElement("幅")>
                        Public hphew As Double

                        <Xml.Serialization.XmlElement("幅-左")>
                        Public hphewl As Double

                        <Xml.Serialization.XmlElement("幅-右")>
                        Public hphewr As Double

                        Sub New()
                            Init()
                        End Sub

                        '初期化
                        Public Sub Init()
                            hphel = 0.0
                            hpheh = 0.0
                            hphew = 0.0
                            hphewl = 0.0
                            hphewr = 0.0
                        End Sub

                    End Class
                End Class

            End Class

        End Class

        ''' <summary>
        ''' 法線直角方向
        ''' </summary>
        <Xml.Serialization.XmlRoot("法線直角方向")>
        Public Class J_Hr_HT

            ''' <summary>
            ''' J_Hr_HT mirrors J_Hr_HH field for field. hariPSW here is independent of the one in
            ''' the parallel direction.
            ''' </summary>
            <Xml.Serialization.XmlElement("設定方法選択SW")>
            Public hariPSW As Integer '設定方法選択SW

            <Xml.Serialization.XmlElement("寸法指定")>
            Public hps As New J_Hr_Size_HT

            <Xml.Serialization.XmlElement("詳細設定")>
            Public hpa As New J_HrAdv_HT

            Sub New()
                Init()
            End Sub

            ''' <summary>
            ''' Same reset order as J_Hr_HH.Init: selector first, then the dimension settings, then
            ''' the detailed lists.
            ''' </summary>
            Public Sub Init()
                hariPSW = 0
                hps.Init()
                hpa.Init()
            End Sub

            ''' <summary>
            ''' 寸法設定
            ''' </summary>
            <Xml.Serialization.XmlRoot("寸法設定")>
            Public Class J_Hr_Size_HT
                ''' <summary>
                ''' Same wrapped 梁幅/幅 layout as in J_Hr_Size_HH, under a different parent element
                ''' name.
                ''' </summary>
                <Xml.Serialization.XmlArray("梁幅")>
                <Xml.Serialization.XmlArrayItem("幅")>
                Public hpw As New List(Of Double) '梁幅

                <Xml.Serialization.XmlElement("梁高")>
                Public hph As Double '梁高

                ''' <summary>
                ''' Although the field names match J_Hr_Size_HH, here the hplk* fields map to the 海側
                ''' elements and the hprk* fields to the 陸側 elements.
                ''' </summary>
                <Xml.Serialization.XmlElement("海側小梁幅")>
                Public hplkw As Double '海側小梁幅

                <Xml.Serialization.XmlElement("海側小梁高")>
                Public hplkh As Double '海側小梁高

                <Xml.Serialization.XmlElement("陸側小梁幅")>
                Public hprkw As Double '陸側小梁幅

                <Xml.Serialization.XmlElement("陸側小梁高")>
                Public hprkh As Double '陸側小梁高

                ''' <summary>
                ''' hplkk is the 海側 shape code and hprkk is the 陸側 shape code, both integers reset
                ''' to 0.
                ''' </summary>
                <Xml.Serialization.XmlElement("海側小梁形状")>
                Public hplkk As Integer '海側小梁形状

                <Xml.Serialization.XmlElement("陸側小梁形状")>
                Public hprkk As Integer '陸側小梁形状

                Sub New()
                    Init()
                End Sub

                '初期化
                Public Sub Init()
                    hpw.Clear()
                    hph = 0.0
                    hplkw = 0.0
                    hplkh = 0.0
                    hprkw = 0.0
                    hprkh = 0.0
                    hplkk = 0
                    hprkk = 0
                End Sub

                '列数
                Public Sub Set_hpwData(ByVal n As Integer)
                    ' Identical to the parallel-direction helper. It discards existing widths and
                    ' appends n zeros, so n = 2 gives [0.0, 0.0], and n ≤ 0 leaves an empty list.
                    hpw.Clear()
                    For Cnt As Integer = 0 To n - 1
                        hpw.Add(0.0)
                    Next
                End Sub

            End Class

            ''' <summary>
            ''' 詳細設定
            ''' </summary>
            <Xml.Serialization.XmlRoot("詳細設定")>
            Public Class J_HrAdv_HT
                ''' <summary>
                ''' The flat repeated 小梁 and 梁 lists are laid out as in J_HrAdv_HH.
                ''' </summary>
                <Xml.Serialization.XmlElement("小梁")>
                Public hpk As New List(Of J_HrsAdv_HT)

                <Xml.Serialization.XmlElement("梁")>
                Public hph As New List(Of J_HrmAdv_HT)

                Sub New()
                    Init()
                End Sub

                Sub Init()
                    hpk.Clear()
                    hph.Clear()
                End Sub

                ''' <summary>
                ''' 小梁
                ''' </summary>
                <Xml.Serialization.XmlRoot("小梁")>
                Public Class J_HrsAdv_HT

                    ''' <summary>
                    ''' hpke and hpkk follow the same per-small-beam layout as the parallel
                    ''' direction.
                    ''' </summary>
                    <Xml.Serialization.XmlElement("要素")>
                    Public hpke As New List(Of J_HrsAdvData_HT)

                    <Xml.Serialization.XmlElement("小梁形状")>
                    Public hpkk As Integer '小梁形状

                    Sub New()
                        Init()
                    End Sub

                    Sub Init()
                        hpke.Clear()
                        hpkk = 0
                    End Sub

                    ''' <summary>
                    ''' Same append-only builder as the parallel direction. Here bl is written as
                    ''' 幅-海 and br as 幅-陸.
                    ''' </summary>
                    Public Sub Set_AdvData(ByVal x As Double, ByVal h As Double, b As Double, ByVal bl As Double, ByVal br As Double)
                        Dim adad As New J_HrsAdvData_HT()
                        adad.hpkel = x
                        adad.hpkeh = h
                        adad.hpkew = b
                        adad.hpkewl = bl
                        adad.hpkewr = br
                        hpke.Add(adad)
                    End Sub

                    ''' <summary>
                    ''' XmlRoot applies only if this element class is serialized on its own; inside
                    ''' hpke the name comes from the list's XmlElement.
                    ''' </summary>
                    <Xml.Serialization.XmlRoot("要素")>
                    Public Class J_HrsAdvData_HT
                        <Xml.Serialization.XmlElement("位置")>
                        Public hpkel As Double

                        <Xml.Serialization.XmlElement("高さ")>
                        Public hpkeh As Double

                        <Xml.Serialization.XmlElement("幅")>
                        Public hpkew As Double

                        ''' <summary>
                        ''' hpkewl maps to 幅-海 and hpkewr maps to 幅-陸, where the parallel-direction
                        ''' class uses 幅-左 and 幅-右 for the same field names.
                        ''' </summary>
                        <Xml.Serialization.XmlElement("幅-海")>
                        Public hpkewl As Double

                        <Xml.Serialization.XmlElement("幅-陸")>
                        Public hpkewr As Double

                        Sub New()
                            Init()
                        End Sub

                        '初期化
                        Public Sub Init()
                            hpkel = 0.0
                            hpkeh = 0.0
                            hpkew = 0.0
                            hpkewl = 0.0
                            hpkewr = 0.0
                        End Sub

                    End Class

                End Class

                ''' <summary>
                ''' 梁
                ''' </summary>
                <Xml.Serialization.XmlRoot("梁")>
                Public Class J_HrmAdv_HT

                    <Xml.Serialization.XmlElement("要素")>
                    Public hphe As New List(Of J_HrmAdvData_HT)

                    Sub New()
                        Init()
                    End Sub

                    Sub Init()
                        hphe.Clear()
                    End Sub

                    ''' <summary>
                    ''' Same builder as the small-beam version, appending to hphe. bl and br land in
                    ''' 幅-海 and 幅-陸.
                    ''' </summary>
                    Public Sub Set_AdvData(ByVal x As Double, ByVal h As Double, b As Double, ByVal bl As Double, ByVal br As Double)
                        Dim adad As New J_HrmAdvData_HT()
                        adad.hphel = x
                        adad.hpheh = h
                        adad.hphew = b
                        adad.hphewl = bl
                        adad.hphewr = br
                        hphe.Add(adad)
                    End Sub

                    <Xml.Serialization.XmlRoot("要素")>
                    Public Class J_HrmAdvData_HT
                        <Xml.Serialization.XmlElement("位置")>
                        Public hphel As Double

                        <Xml.Serialization.XmlElement("高さ")>
                        Public hpheh As Double

                        <Xml.Serialization.XmlElement("幅")>
                        Public hphew As Double

                        ''' <summary>
                        ''' hphewl is written as 幅-海 and hphewr as 幅-陸.
                        ''' </summary>
                        <Xml.Serialization.XmlElement("幅-海")>
                        Public hphewl As Double

                        <Xml.Serialization.XmlElement("幅-陸")>
                        Public hphewr As Double

                        Sub New()
                            Init()
                        End Sub

                        '初期化
                        Public Sub Init()
                            hphel = 0.0
                            hpheh = 0.0
                            hphew = 0.0
                            hphewl = 0.0
                            hphewr = 0.0
                        End Sub

                    End Class
                End Class
            End Class

        End Class


        ''' <summary>
        ''' ハンチ
        ''' </summary>
        <Xml.Serialization.XmlRoot("ハンチ")>
        Public Class Hanc
            ''' <summary>
            ''' The three hanch sections are created here by field initializers. Each section's
            ''' switch and lists start at 0 or empty only through its own constructor.
            ''' </summary>
            <Xml.Serialization.XmlElement("接合部-梁と梁")>
            Public jhh As New HancJH

            <Xml.Serialization.XmlElement("接合部-その他")>
            Public jo As New HancJO

            <Xml.Serialization.XmlElement("ハンチ部")>
            Public hh As New HancHH()

            ''' <summary>
            ''' 接合部-梁と梁
            ''' </summary>
            <Xml.Serialization.XmlRoot("接合部-梁と梁")>
            Public Class HancJH
                ''' <summary>
                ''' hhaSW is an integer selector. hhb and hha are both serialized regardless of its
                ''' value, so readers must consult it to know which one applies.
                ''' </summary>
                <Xml.Serialization.XmlElement("詳細設定適用SW")>
                Public hhaSW As Integer
                ''' <summary>
                ''' The basic setting for beam-to-beam joints is a single HancJE1 holding a parallel
                ''' value, a perpendicular value and a shape code.
                ''' </summary>
                <Xml.Serialization.XmlElement("基本設定")>
                Public hhb As New HancJE1()
                <Xml.Serialization.XmlElement("詳細設定")>
                Public hha As New HancJHAdv

                ''' <summary>
                ''' Detailed beam-to-beam data is two levels deep: a list of 法線直角方向 entries, each
                ''' holding a list of HancJE2 elements.
                ''' </summary>
                <Xml.Serialization.XmlRoot("詳細設定")>
                Public Class HancJHAdv
                    <Xml.Serialization.XmlElement("法線直角方向")>
                    Public jhra As New List(Of HancJHAdvRA)


                    ''' <summary>
                    ''' The constructor clears a list that its field initializer has just created.
                    ''' The visible effect is that a new instance starts with no entries.
                    ''' </summary>
                    Sub New()
                        jhra.Clear()
                    End Sub

                    ''' <summary>
                    ''' Each 法線直角方向 entry owns its own list of HancJE2 elements. Entries never share
                    ''' an element list.
                    ''' </summary>
                    <Xml.Serialization.XmlRoot("法線直角方向")>
                    Public Class HancJHAdvRA
                        <Xml.Serialization.XmlElement("要素")>
                        Public jhe As New List(Of HancJE2)


                        Sub New()
                            jhe.Clear()
                        End Sub

                    End Class


                End Class

            End Class

            ''' <summary>
            ''' 接合部-その他
            ''' </summary>
            <Xml.Serialization.XmlRoot("接合部-その他")>
            Public Class HancJO
                ''' <summary>
                ''' hhaSW for the other joints works like the one in HancJH. It is the only field
                ''' this class's constructor sets.
                ''' </summary>
                <Xml.Serialization.XmlElement("詳細設定適用SW")>
                Public hhaSW As Integer

                ''' <summary>
                ''' hhb and hha are created by field initializers that run before the constructor
                ''' body.
                ''' </summary>
                <Xml.Serialization.XmlElement("基本設定")>
                Public hhb As New HancJOBas
                <Xml.Serialization.XmlElement("詳細設定")>
                Public hha As New HancJOAdv

                ''' <summary>
                ''' Setting hhaSW to 0 repeats the Integer default. The sub-objects are left to
                ''' their own constructors.
                ''' </summary>
                Sub New()
                    hhaSW = 0
                End Sub

                ''' <summary>
                ''' 基本設定
                ''' </summary>
                <Xml.Serialization.XmlRoot("基本設定")>
                Public Class HancJOBas
                    ''' <summary>
                    ''' The basic settings hold one HancJE1 each for the three joint kinds: parallel
                    ''' beam with small beam, perpendicular beam with small beam, and small beam
                    ''' with small beam.
                    ''' </summary>
                    <Xml.Serialization.XmlElement("法線平行方向梁と小梁")>
                    Public jhpk As New HancJE1()
                    <Xml.Serialization.XmlElement("法線直角方向梁と小梁")>
                    Public jhrak As New HancJE1()
                    <Xml.Serialization.XmlElement("小梁と小梁")>
                    Public jkk As New HancJE1()

                End Class

                ''' <summary>
                ''' 詳細設定
                ''' </summary>
                <Xml.Serialization.XmlRoot("詳細設定")>
                Public Class HancJOAdv
                    ''' <summary>
                    ''' The detailed settings give each joint kind its own wrapper type, because
                    ''' their nesting depths differ.
                    ''' </summary>
                    <Xml.Serialization.XmlElement("法線平行方向梁と小梁")>
                    Public jhpk As New HancJOAdvPK
                    <Xml.Serialization.XmlElement("法線直角方向梁と小梁")>
                    Public jhrak As New HancJOAdvRAK
                    <Xml.Serialization.XmlElement("小梁と小梁")>
                    Public jkk As New HancJOAdvKK

                    <Xml.Serialization.XmlRoot("法線平行方向梁と小梁")>
                    Public Class HancJOAdvPK
                        ''' <summary>
                        ''' jhp is two levels deep: repeated 法線平行方向 entries, each with its own
                        ''' repeated 要素 list of HancJE1.
                        ''' </summary>
                        <Xml.Serialization.XmlElement("法線平行方向")>
                        Public jhp As New List(Of HancJOAdvPKP)

                        Sub New()
                            jhp.Clear()
                        End Sub

                        <Xml.Serialization.XmlRoot("法線平行方向")>
                        Public Class HancJOAdvPKP
                            <Xml.Serialization.XmlElement("要素")>
                            Public jhe As New List(Of HancJE1)

                            Sub New()
                                jhe.Clear()
                            End Sub
                        End Class
                    End Class

                    ''' <summary>
                    ''' HancJOAdvRAK has the same two-level shape as HancJOAdvPK, keyed by 法線直角方向
                    ''' entries instead.
                    ''' </summary>
                    <Xml.Serialization.XmlRoot("法線直角方向梁と小梁")>
                    Public Class HancJOAdvRAK
                        <Xml.Serialization.XmlElement("法線直角方向")>
                        Public jhra As New List(Of HancJOAdvRAKRA)

                        Sub New()
                            jhra.Clear()
                        End Sub

                        <Xml.Serialization.XmlRoot("法線直角方向")>
                        Public Class HancJOAdvRAKRA
                            <Xml.Serialization.XmlElement("要素")>
                            Public jhe As New List(Of HancJE1)

                            Sub New()
                                jhe.Clear()
                            End Sub
                        End Class
                    End Class

                    ''' <summary>
                    ''' 小梁と小梁 is one level only: a flat repeated list of HancJE1 elements with no
                    ''' grouping by direction.
                    ''' </summary>
                    <Xml.Serialization.XmlRoot("小梁と小梁")>
                    Public Class HancJOAdvKK
                        <Xml.Serialization.XmlElement("要素")>
                        Public jhe As New List(Of HancJE1)

                        Sub New()
                            jhe.Clear()
                        End Sub
                    End Class

                End Class

            End Class

            ''' <summary>
            ''' ハンチ部
            ''' </summary>
            Public Class HancHH
                ''' <summary>
                ''' hhaSW selects between the basic settings hhb and the detailed list hha, and both
                ''' are always present in the object graph.
                ''' </summary>
                <Xml.Serialization.XmlElement("詳細設定適用SW")>
                Public hhaSW As Integer

                ''' <summary>
                ''' chk is an integer code for the corner hanch shape, set to 0 by the constructor.
                ''' </summary>
                <Xml.Serialization.XmlElement("隅角部ハンチ形状")>
                Public chk As Integer

                <Xml.Serialization.XmlElement("基本設定")>
                Public hhb As New HancHHE1
                <Xml.Serialization.XmlElement("詳細設定")>
                Public hha As New HancHHAdv
                ''' <summary>
                ''' hhi holds six integer flags giving where horizontal hanches are placed. It is
                ''' written after the basic and detailed settings.
                ''' </summary>
                <Xml.Serialization.XmlElement("水平ハンチ設置個所")>
                Public hhi As New HancHHI

                ''' <summary>
                ''' The constructor sets only the two integers. hhb, hha and hhi come from field
                ''' initializers.
                ''' </summary>
                Sub New()
                    hhaSW = 0
                    chk = 0
                End Sub

                ''' <summary>
                ''' 要素
                ''' </summary>
                <Xml.Serialization.XmlRoot("要素")>
                Public Class HancHHE1
                    ''' <summary>
                    ''' HancHHE1 bundles one width/height pair per direction. HH and HT are separate
                    ''' HancHHE2 instances, so changing one never affects the other.
                    ''' </summary>
                    <Xml.Serialization.XmlElement("法線平行方向")>
                    Public HH As New HancHHE2
                    <Xml.Serialization.XmlElement("法線直角方向")>
                    Public HT As New HancHHE2

                    ''' <summary>
                    ''' XmlRoot 各要素 is used only if HancHHE2 is serialized as the root. As a member,
                    ''' its element name is 法線平行方向 or 法線直角方向.
                    ''' </summary>
                    <Xml.Serialization.XmlRoot("各要素")>
                    Public Class HancHHE2

                        <Xml.Serialization.XmlElement("幅")>
                        Public hw As Double
                        <Xml.Serialization.XmlElement("高さ")>
                        Public hh As Double

                        ''' <summary>
                        ''' Width and height both start at 0.0, so a missing 幅 or 高さ reads as zero.
                        ''' </summary>
                        Sub New()
                            hw = 0.0
                            hh = 0.0
                        End Sub
                    End Class

                End Class

                ''' <summary>
                ''' 詳細設定
                ''' </summary>
                <Xml.Serialization.XmlRoot("詳細設定")>
                Public Class HancHHAdv
                    ''' <summary>
                    ''' The detailed hanch data is a list of 法線直角方向 entries. Each entry's elements
                    ''' are HancHHE1, so every detailed element carries both directions.
                    ''' </summary>
                    <Xml.Serialization.XmlElement("法線直角方向")>
                    Public jhra As New List(Of HancHHAdvRA)

                    Sub New()
                        jhra.Clear()
                    End Sub

                    <Xml.Serialization.XmlRoot("法線直角方向")>
                    Public Class HancHHAdvRA
                        <Xml.Serialization.XmlElement("要素")>
                        Public jhe As New List(Of HancHHE1)

                        Sub New()
                            jhe.Clear()
                        End Sub
                    End Class

                End Class

                ''' <summary>
                ''' 水平ハンチ設置個所
                ''' </summary>
                <Xml.Serialization.XmlRoot("水平ハンチ設置個所")>
                Public Class HancHHI
                    ''' <summary>
                    ''' The six flags are plain integers; this class gives them no allowed range.
                    ''' Their element names cover the interior, the sea and land sides, the left and
                    ''' right sides, and the four corners.
                    ''' </summary>
                    <Xml.Serialization.XmlElement("内部")>
                    Public hi As Integer
                    <Xml.Serialization.XmlElement("海側")>
                    Public hs As Integer
                    <Xml.Serialization.XmlElement("陸側")>
                    Public hg As Integer
                    <Xml.Serialization.XmlElement("左側")>
                    Public hl As Integer
                    <Xml.Serialization.XmlElement("右側")>
                    Public hr As Integer
                    <Xml.Serialization.XmlElement("四隅")>
                    Public h4 As Integer

                    ''' <summary>
                    ''' The constructor zeros all six flags, matching the Integer defaults.
                    ''' </summary>
                    Sub New()
                        hi = 0
                        hs = 0
                        hg = 0
                        hl = 0
                        hr = 0
                        h4 = 0
                    End Sub

                End Class

            End Class

            ''' <summary>
            ''' 共通要素
            ''' </summary>
            <Xml.Serialization.XmlRoot("要素")>
            Public Class HancJE1
                ''' <summary>
                ''' HancJE1 is shared by the beam-to-beam basic setting, all three basic other-joint
                ''' settings, and every detailed other-joint list. A change to its fields alters all
                ''' of those XML sections together.
                ''' </summary>
                <Xml.Serialization.XmlElement("法線平行方向")>
                Public jp As Double
                <Xml.Serialization.XmlElement("法線直角方向")>
                Public jra As Double
                ''' <summary>
                ''' jk is an integer shape code. jp and jra are the doubles for the parallel and
                ''' perpendicular directions.
                ''' </summary>
                <Xml.Serialization.XmlElement("形状")>
                Public jk As Integer

                Sub New()
                    jp = 0.0
                    jra = 0.0
                    jk = 0
                End Sub
            End Class

            ''' <summary>
            ''' HancJE2 is used only by the detailed beam-to-beam lists. It holds four side values
            ''' (海側, 陸側, 左側, 右側) plus a shape code.
            ''' </summary>
            <Xml.Serialization.XmlRoot("要素")>
            Public Class HancJE2
                <Xml.Serialization.XmlElement("海側")>
                Public js As Double

                <Xml.Serialization.XmlElement("陸側")>
                Public jg As Double

                <Xml.Serialization.XmlElement("左側")>
                Public jl As Double

                <Xml.Serialization.XmlElement("右側")>
                Public jr As Double

                <Xml.Serialization.XmlElement("形状")>
                Public jk As Integer

                ''' <summary>
                ''' All four side values start at 0.0 and the shape code at 0.
                ''' </summary>
                Sub New()
                    js = 0.0
                    jg = 0.0
                    jl = 0.0
                    jr = 0.0
                    jk = 0
                End Sub

            End Class

        End Class

    End Class

    ''' <summary>
    ''' 床版設定
    ''' </summary>
    <Xml.Serialization.XmlRoot("床版設定")>
    Public Class S_Ban
        '寸法
        <Xml.Serialization.XmlElement("内部")>
        Public inside As Double

        ''' <summary>
        ''' Besides the interior value, S_Ban holds four edge values, one for each side named in its
        ''' element names.
        ''' </summary>
        <Xml.Serialization.XmlElement("端部-法線直角方向海側")>
        Public edgHTs As Double

        <Xml.Serialization.XmlElement("端部-法線直角方向陸側")>
        Public edgHTg As Double

        <Xml.Serialization.XmlElement("端部-法線平行方向左側")>
        Public edgHHl As Double

        <Xml.Serialization.XmlElement("端部-法線平行方向右側")>
        Public edgHHr As Double

        Sub New()
            Init()
        End Sub

        ''' <summary>
        ''' Init zeros all five doubles. S_Ban holds no lists, so a reset needs no Clear calls.
        ''' </summary>
        Public Sub Init()
            inside = 0.0

            edgHTs = 0.0
            edgHTg = 0.0
            edgHHl = 0.0
            edgHHr = 0.0
        End Sub

    End Class

    ''' <summary>
    ''' 杭設定
    ''' </summary>
    <Xml.Serialization.XmlRoot("杭設定")>
    Public Class Pile

        ''' <summary>
        ''' kp holds pile placement and kpr holds reinforcement. They are separate nested list trees
        ''' with no index link enforced between them.
        ''' </summary>
        <Xml.Serialization.XmlElement("杭配置")>
        Public kp As New Pile_P

        <Xml.Serialization.XmlElement("杭配置補強")>
        Public kpr As New Pile_PR

        ''' <summary>
        ''' The empty constructor still yields a reset object, because the kp and kpr initializers
        ''' run constructors that call Init.
        ''' </summary>
        Sub New()

        End Sub

        '初期化
        Public Sub Init()
            ' Pile.Init resets only the kp and kpr trees, clearing both outer lists.
            kp.Init()
            kpr.Init()
        End Sub

        ''' <summary>
        ''' 杭配置
        ''' </summary>
        <Xml.Serialization.XmlRoot("杭配置")>
        Public Class Pile_P

            ''' <summary>
            ''' kSW is an integer switch stored alongside kHH. Nothing in this class branches on it.
            ''' </summary>
            <Xml.Serialization.XmlElement("法線平行方向毎設定SW")>
            Public kSW As Integer

            ''' <summary>
            ''' kHH is a list of lists: each repeated 法線平行方向 entry holds its own repeated 法線直角方向
            ''' piles. A pile is reached as kHH(i).kHT(j).
            ''' </summary>
            <Xml.Serialization.XmlElement("法線平行方向")>
            Public kHH As New List(Of Pile_pHH)

            Sub New()
                Init()
            End Sub

            Public Sub Init()
                kSW = 0
                kHH.Clear()
            End Sub

            ''' <summary>
            ''' 法線平行
            ''' </summary>
            <Xml.Serialization.XmlRoot("法線平行方向")>
            Public Class Pile_pHH
                ''' <summary>
                ''' kHT items are written as flat repeated 法線直角方向 elements inside their parent
                ''' entry.
                ''' </summary>
                <Xml.Serialization.XmlElement("法線直角方向")>
                Public kHT As New List(Of Pile_pHT)

                Sub New()
                    Init()
                End Sub

                Public Sub Init()
                    kHT.Clear()
                End Sub

                ''' <summary>
                ''' 法線直角方向
                ''' </summary>
                <Xml.Serialization.XmlRoot("法線直角方向")>
                Public Class Pile_pHT
                    ''' <summary>
                    ''' kx, ky and kz are independent doubles. Their element names give them as X, Y
                    ''' and Z positions.
                    ''' </summary>
                    <Xml.Serialization.XmlElement("位置X")>
                    Public kx As Double '位置
                    <Xml.Serialization.XmlElement("位置Y")>
                    Public ky As Double '位置
                    <Xml.Serialization.XmlElement("位置Z")>
                    Public kz As Double '位置
                    <Xml.Serialization.XmlElement("杭種1")>
                    Public kk1 As Integer '杭種
                    <Xml.Serialization.XmlElement("杭長")>
                    Public kl As Double '杭長
                    <Xml.Serialization.XmlElement("傾斜角")>
                    Public kia As Double '傾斜角
                    <Xml.Serialization.XmlElement("傾斜角方向")>
                    Public kiad As Double '傾斜角方向
                    <Xml.Serialization.XmlElement("杭径")>
                    Public kd As Double '杭径
                    <Xml.Serialization.XmlElement("杭厚さ1")>
                    Public kt1 As Double '杭厚さ1
                    ''' <summary>
                    ''' kjl, kk2 and kt2 hold the data for the second pile segment. kk1 and kt1 hold
                    ''' the first.
                    ''' </summary>
                    <Xml.Serialization.XmlElement("継杭-上杭長")>
                    Public kjl As Double '継杭-上杭長
                    <Xml.Serialization.XmlElement("杭種2")>
                    Public kk2 As Integer '杭種
                    <Xml.Serialization.XmlElement("杭厚さ2")>
                    Public kt2 As Double '杭厚さ2
                    ''' <summary>
                    ''' kj is a flat repeated list of 充填材 entries, in list order.
                    ''' </summary>
                    <Xml.Serialization.XmlElement("充填材")>
                    Public kj As New List(Of Pile_pJTN)

                    Sub New()
                        Init()
                    End Sub

                    ''' <summary>
                    ''' Init zeros every scalar and clears kj. The filler entries are dropped rather
                    ''' than reset.
                    ''' </summary>
                    Public Sub Init()
                        kx = 0.0
                        ky = 0.0
                        kz = 0.0
                        kk1 = 0
                        kl = 0.0
                        kia = 0.0
                        kiad = 0.0
                        kd = 0.0
                        kt1 = 0.0
                        kjl = 0.0
                        kk2 = 0
                        kt2 = 0.0
                        kj.Clear()
                    End Sub

                    ''' <summary>
                    ''' 充填材
                    ''' </summary>
                    <Xml.Serialization.XmlRoot("充填材")>
                    Public Class Pile_pJTN
                        ''' <summary>
                        ''' Pile_pJTN gets its defaults from field initializers instead of an Init
                        ''' method. A fresh instance starts at 0.0 and 0 either way.
                        ''' </summary>
                        <Xml.Serialization.XmlElement("上限位置")>
                        Public kjjl As Double = 0.0

                        <Xml.Serialization.XmlElement("有無")>
                        Public kjpa As Integer = 0

                        Sub New()

                        End Sub
                    End Class
                End Class
            End Class
        End Class

        ''' <summary>
        ''' 杭配置補強
        ''' </summary>
        <Xml.Serialization.XmlRoot("杭配置補強")>
        Public Class Pile_PR
            ''' <summary>
            ''' kpSW and kpHH have the same nested shape as kSW and kHH in Pile_P, under the 杭配置補強
            ''' element.
            ''' </summary>
            <Xml.Serialization.XmlElement("法線平行方向毎設定SW")>
            Public kpSW As Integer

            ''' <summary>
            ''' kpHH is two levels deep: reinforcement for one pile is kpHH(i).kpHT(j).
            ''' </summary>
            <Xml.Serialization.XmlElement("法線平行方向")>
            Public kpHH As New List(Of Pile_prHH)

            Sub New()
                Init()
            End Sub

            Public Sub Init()
                kpSW = 0
                kpHH.Clear()
            End Sub


            ''' <summary>
            ''' 法線平行方向
            ''' </summary>
            <Xml.Serialization.XmlRoot("法線平行方向")>
            Public Class Pile_prHH

                ''' <summary>
                ''' Each 法線平行方向 entry owns its own kpHT list.
                ''' </summary>
                <Xml.Serialization.XmlElement("法線直角方向")>
                Public kpHT As New List(Of Pile_prHT)

                Sub New()
                    Init()
                End Sub

                Public Sub Init()
                    kpHT.Clear()
                End Sub

                ''' <summary>
                ''' 法線直角方向
                ''' </summary>
                <Xml.Serialization.XmlRoot("法線直角方向")>
                Public Class Pile_prHT
                    ''' <summary>
                    ''' sw_Hokyo is an integer method code. The position limits, thicknesses and
                    ''' slit values that follow are stored whatever that code is.
                    ''' </summary>
                    <Xml.Serialization.XmlElement("補強補修方法")>
                    Public sw_Hokyo As Integer '補強方法選択
                    <Xml.Serialization.XmlElement("位置上限")>
                    Public Hyko_u As Double '位置上限
                    <Xml.Serialization.XmlElement("位置下限")>
                    Public Hyko_l As Double '位置下限
                    <Xml.Serialization.XmlElement("コンクリート厚")>
                    Public Atsu_C As Double '厚さ
                    <Xml.Serialization.XmlElement("鋼板径")>
                    Public KuiKei_S As Double '鋼板径
                    <Xml.Serialization.XmlElement("鋼板厚")>
                    Public Atsu_S As Double '鋼板厚
                    <Xml.Serialization.XmlElement("鋼材種類")>
                    Public Kzi As Integer '鋼材種類

                    ''' <summary>
                    ''' The slit fields come in upper/lower pairs: count as Integer, and length and
                    ''' width as Double.
                    ''' </summary>
                    <Xml.Serialization.XmlElement("スリット数-上部")>
                    Public Slt_N_u As Integer 'スリット数
                    <Xml.Serialization.XmlElement("スリット数-下部")>
                    Public Slt_N_l As Integer 'スリット数
                    <Xml.Serialization.XmlElement("スリット長-上部")>
                    Public Slt_L_u As Double 'スリット長
                    <Xml.Serialization.XmlElement("スリット長-下部")>
                    Public Slt_L_l As Double 'スリット長
                    <Xml.Serialization.XmlElement("スリット幅-上部")>
                    Public Slt_B_u As Double 'スリット幅
                    <Xml.Serialization.XmlElement("スリット幅-下部")>
                    Public Slt_B_l As Double 'スリット幅

                    Sub New()
                        Init()
                    End Sub

                    ''' <summary>
                    ''' Init zeros all thirteen reinforcement values. Pile_prHT holds no lists.
                    ''' </summary>
                    Public Sub Init()
                        sw_Hokyo = 0
                        Hyko_u = 0.0
                        Hyko_l = 0.0
                        Atsu_C = 0.0
                        KuiKei_S = 0.0
                        Atsu_S = 0.0
                        Kzi = 0
                        Slt_N_u = 0
                        Slt_N_l = 0
                        Slt_L_u = 0.0
                        Slt_L_l = 0.0
                        Slt_B_u = 0.0
                        Slt_B_l = 0.0
                    End Sub
                End Class
            End Class


        End Class

        ''' <summary>
        ''' 杭自由配置
        ''' </summary>
        <Xml.Serialization.XmlRoot("杭自由配置")>
        Public Class Pile_F_P

            ''' <summary>
            ''' Pile_F_P keeps piles as one flat list of 杭要素, unlike the two-level grid in Pile_P.
            ''' </summary>
            <Xml.Serialization.XmlElement("杭要素")>
            Public kfe As New List(Of Pile_F_PE)

            Sub New()
                Init()
            End Sub

            Public Sub Init()
                kfe.Clear()
            End Sub

            ''' <summary>
            ''' 杭要素
            ''' </summary>
            <Xml.Serialization.XmlRoot("杭要素")>
            Public Class Pile_F_PE

                ''' <summary>
                ''' The fields match Pile_pHT by name and element name, but this is a separate type.
                ''' Values must be copied field by field between the two.
                ''' </summary>
                <Xml.Serialization.XmlElement("位置X")>
                Public kx As Double '位置
                <Xml.Serialization.XmlElement("位置Y")>
                Public ky As Double '位置
                <Xml.Serialization.XmlElement("位置Z")>
                Public kz As Double '位置
                <Xml.Serialization.XmlElement("杭種1")>
                Public kk1 As Integer '杭種
                <Xml.Serialization.XmlElement("杭長")>
                Public kl As Double '杭長
                <Xml.Serialization.XmlElement("傾斜角")>
                Public kia As Double '傾斜角
                <Xml.Serialization.XmlElement("傾斜角方向")>
                Public kiad As Double '傾斜角方向
                <Xml.Serialization.XmlElement("杭径")>
                Public kd As Double '杭径
                <Xml.Serialization.XmlElement("杭厚さ1")>
                Public kt1 As Double '杭厚さ1
                <Xml.Serialization.XmlElement("継杭-上杭長")>
                Public kjl As Double '継杭-上杭長
                <Xml.Serialization.XmlElement("杭種2")>
                Public kk2 As Integer '杭種
                <Xml.Serialization.XmlElement("杭厚さ2")>
                Public kt2 As Double '杭厚さ2
                ''' <summary>
                ''' kj uses Pile_fJTN, not Pile_pJTN. The two filler types serialize to the same
                ''' element names but are not assignable to each other.
                ''' </summary>
                <Xml.Serialization.XmlElement("充填材")>
                Public kj As New List(Of Pile_fJTN)

                Sub New()
                    Init()
                End Sub

                Public Sub Init()
                    kx = 0.0
                    ky = 0.0
                    kz = 0.0
                    kk1 = 0
                    kl = 0.0
                    kia = 0.0
                    kiad = 0.0
                    kd = 0.0
                    kt1 = 0.0
                    kjl = 0.0
                    kk2 = 0
                    kt2 = 0.0
                    kj.Clear()
                End Sub

                ''' <summary>
                ''' 充填材
                ''' </summary>
                <Xml.Serialization.XmlRoot("充填材")>
                Public Class Pile_fJTN
                    ''' <summary>
                    ''' Unlike Pile_pJTN, this filler type resets through Init, which its
                    ''' constructor calls.
                    ''' </summary>
                    <Xml.Serialization.XmlElement("上限位置")>
                    Public kjjl As Double

                    <Xml.Serialization.XmlElement("有無")>
                    Public kjpa As Integer

                    Sub New()
                        Init()
                    End Sub

                    Public Sub Init()
                        kjjl = 0.0
                        kjpa = 0
                    End Sub
                End Class


            End Class
        End Class

        ''' <summary>
        ''' 杭自由配置補強
        ''' </summary>
        <Xml.Serialization.XmlRoot("杭自由配置補強")>
        Public Class Pile_F_PR

            ''' <summary>
            ''' Pile_F_PR is a flat list of reinforcement elements, unlike Pile_PR's two-level grid.
            ''' </summary>
            <Xml.Serialization.XmlElement("杭要素")>
            Public kfpe As New List(Of Pile_F_PRE)

            Sub New()
                Init()
            End Sub

            Public Sub Init()
                kfpe.Clear()
            End Sub

            ''' <summary>
            ''' 杭要素
            ''' </summary>
            <Xml.Serialization.XmlRoot("杭要素")>
            Public Class Pile_F_PRE
                ''' <summary>
                ''' The element names match Pile_prHT, but the field names differ: krm is sw_Hokyo,
                ''' klu and kll are Hyko_u and Hyko_l, kct is Atsu_C, ksd is KuiKei_S, kst is
                ''' Atsu_S, and ksk is Kzi.
                ''' </summary>
                <Xml.Serialization.XmlElement("補強補修方法")>
                Public krm As Integer

                <Xml.Serialization.XmlElement("位置上限")>
                Public klu As Double

                <Xml.Serialization.XmlElement("位置下限")>
                Public kll As Double

                <Xml.Serialization.XmlElement("コンクリート厚")>
                Public kct As Double

                <Xml.Serialization.XmlElement("鋼板径")>
                Public ksd As Double

                <Xml.Serialization.XmlElement("鋼板厚")>
                Public kst As Double

                <Xml.Serialization.XmlElement("鋼材種類")>
                Public ksk As Integer

                ''' <summary>
                ''' ksnu, ksnl, kslu, ksll, kswu and kswl correspond to Slt_N_u, Slt_N_l, Slt_L_u,
                ''' Slt_L_l, Slt_B_u and Slt_B_l.
                ''' </summary>
                <Xml.Serialization.XmlElement("スリット数-上部")>
                Public ksnu As Integer

                <Xml.Serialization.XmlElement("スリット数-下部")>
                Public ksnl As Integer

                <Xml.Serialization.XmlElement("スリット長-上部")>
                Public kslu As Double

                <Xml.Serialization.XmlElement("スリット長-下部")>
                Public ksll As Double

                <Xml.Serialization.XmlElement("スリット幅-上部")>
                Public kswu As Double

                <Xml.Serialization.XmlElement("スリット幅-下部")>
                Public kswl As Double

                Sub New()
                    Init()
                End Sub

                ''' <summary>
                ''' Init zeros all thirteen values, matching Pile_prHT.Init field for field.
                ''' </summary>
                Public Sub Init()
                    krm = 0
                    klu = 0.0
                    kll = 0.0
                    kct = 0.0
                    ksd = 0.0
                    kst = 0.0
                    ksk = 0
                    ksnu = 0
                    ksnl = 0
                    kslu = 0.0
                    ksll = 0.0
                    kswu = 0.0
                    kswl = 0.0
                End Sub

            End Class
        End Class

    End Class

    ''' <summary>
    ''' 属性情報
    ''' </summary>
    <Xml.Serialization.XmlRoot("属性情報")>
    Public Class Zokusei

        ''' <summary>
        ''' zp, zs and zb are single named groups. zbs is a repeated list of 施設区分 entries.
        ''' </summary>
        <Xml.Serialization.XmlElement("プロジェクト")>
        Public zp As New Zokusei_P

        <Xml.Serialization.XmlElement("地理")>
        Public zs As New Zokusei_S

        <Xml.Serialization.XmlElement("施設")>
        Public zb As New Zokusei_B

        <Xml.Serialization.XmlElement("施設区分")>
        Public zbs As New List(Of Zokusei_BS)

        ''' <summary>
        ''' The empty constructor relies on the field initializers, whose constructors already call
        ''' Init.
        ''' </summary>
        Sub New()

        End Sub

        ''' <summary>
        ''' Init resets the three single groups in place and clears the zbs list. The zbs entries
        ''' are dropped rather than reset.
        ''' </summary>
        Public Sub Init()
            zp.Init()
            zs.Init()
            zb.Init()
            zbs.Clear()
        End Sub

        ''' <summary>
        ''' プロジェクト
        ''' </summary>
        <Xml.Serialization.XmlRoot("プロジェクト")>
        Public Class Zokusei_P
            ''' <summary>
            ''' The trailing underscore is a VB line continuation joining the attribute to the
            ''' field. It behaves the same as the attributes written on their own lines elsewhere.
            ''' </summary>
            <Xml.Serialization.XmlElement("プロジェクト名")> _
            Public name As String

            ''' <summary>
            ''' zpc is a flat repeated list of 属性種別 groups, shared in type with the other Zokusei
            ''' sections.
            ''' </summary>
            <Xml.Serialization.XmlElement("プロジェクト情報")>
            Public zpc As New List(Of Zokusei_C)

            Sub New()
                Init()
            End Sub

            Public Sub Init()
                name = ""
                zpc.Clear()
            End Sub
        End Class

        ''' <summary>
        ''' 地理
        ''' </summary>
        <Xml.Serialization.XmlRoot("地理")>
        Public Class Zokusei_S

            ''' <summary>
            ''' Zokusei_S has the same name-plus-list shape as Zokusei_P, with different element
            ''' names.
            ''' </summary>
            <Xml.Serialization.XmlElement("地理名")>
            Public name As String

            <Xml.Serialization.XmlElement("地理情報")>
            Public zsc As New List(Of Zokusei_C)

            Sub New()
                Init()
            End Sub

            Public Sub Init()
                name = ""
                zsc.Clear()
            End Sub
        End Class

        ''' <summary>
        ''' 施設
        ''' </summary>
        <Xml.Serialization.XmlRoot("施設")>
        Public Class Zokusei_B
            ''' <summary>
            ''' Zokusei_B follows the same shape again, with its own 施設名 and 施設情報 element names.
            ''' </summary>
            <Xml.Serialization.XmlElement("施設名")>
            Public name As String

            <Xml.Serialization.XmlElement("施設情報")>
            Public zbc As New List(Of Zokusei_C)

            Sub New()
                Init()
            End Sub

            Public Sub Init()
                name = ""
                zbc.Clear()
            End Sub
        End Class

        ''' <summary>
        ''' 施設区分
        ''' </summary>
        <Xml.Serialization.XmlRoot("施設区分")>
        Public Class Zokusei_BS
            ''' <summary>
            ''' Each 施設区分 entry has a name, its own attribute groups and a list of 構造 entries. That
            ''' makes this the deepest branch of Zokusei.
            ''' </summary>
            <Xml.Serialization.XmlElement("施設区分名")>
            Public name As String

            <Xml.Serialization.XmlElement("施設区分情報")>
            Public zbsc As New List(Of Zokusei_C)

            ''' <summary>
            ''' zbep items each carry their own name and 属性種別 list, so attributes can be attached
            ''' per structure.
            ''' </summary>
            <Xml.Serialization.XmlElement("構造")>
            Public zbep As New List(Of Zokusei_BEP)

            Sub New()
                Init()
            End Sub

            Public Sub Init()
                name = ""
                zbsc.Clear()
                zbep.Clear()
            End Sub

            ''' <summary>
            ''' 構造
            ''' </summary>
            <Xml.Serialization.XmlRoot("構造")>
            Public Class Zokusei_BEP
                ''' <summary>
                ''' Zokusei_BEP uses the same name-plus-Zokusei_C-list pattern as the other
                ''' sections.
                ''' </summary>
                <Xml.Serialization.XmlElement("構造名")>
                Public name As String

                <Xml.Serialization.XmlElement("構造情報")>
                Public zbepc As New List(Of Zokusei_C)

                Sub New()
                    Init()
                End Sub

                Public Sub Init()
                    name = ""
                    zbepc.Clear()
                End Sub
            End Class

        End Class

        ''' <summary>
        ''' 属性種別
        ''' </summary>
        <Xml.Serialization.XmlRoot("属性種別")>
        Public Class Zokusei_C
            ''' <summary>
            ''' Zokusei_C is the common attribute group used by every Zokusei section: a group name
            ''' plus a flat list of name/value pairs.
            ''' </summary>
            <Xml.Serialization.XmlElement("属性種別名")>
            Public name As String

            <Xml.Serialization.XmlElement("属性要素")>
            Public zci As New List(Of Zokusei_CE)

            Sub New()
                Init()
            End Sub

            Public Sub Init()
                name = ""
                zci.Clear()
            End Sub

        End Class

        ''' <summary>
        ''' 属性要素
        ''' </summary>
        <Xml.Serialization.XmlRoot("属性要素")>
        Public Class Zokusei_CE
            ''' <summary>
            ''' Both the attribute name and the value are plain strings. Numeric values are not
            ''' parsed anywhere in this file.
            ''' </summary>
            <Xml.Serialization.XmlElement("属性名称")>
            Public name As String

            <Xml.Serialization.XmlElement("属性値")>
            Public info As String

            Sub New()
                Init()
            End Sub

            ''' <summary>
            ''' Init sets both strings to empty rather than Nothing, so a fresh element has non-null
            ''' name and info.
            ''' </summary>
            Public Sub Init()
                name = ""
                info = ""
            End Sub
        End Class

    End Class

    ''' <summary>
    ''' Root-level sections, each created by its field initializer. AS_Root carries no XmlRoot
    ''' attribute, so when XmlSerializer writes this class directly the outer element takes the
    ''' class name, and these six children are written in the order they are declared.
    ''' </summary>
    <Xml.Serialization.XmlElement("基本設定-RC横桟橋")>
    Public KRC As New RCKihon()
    ''' <summary>
    ''' SRC, Hri, Sbn, kui and zks are each exposed as public fields that callers may replace. Init
    ''' resets the contents of whatever instances are there at the time.
    ''' </summary>
    <Xml.Serialization.XmlElement("補足情報-RC横桟橋")>
    Public SRC As New RCHosoku()
    <Xml.Serialization.XmlElement("梁設定")>
    Public Hri As New J_Hari
    <Xml.Serialization.XmlElement("床版設定")>
    Public Sbn As New S_Ban()
    <Xml.Serialization.XmlElement("杭設定")>
    Public kui As New Pile()
    <Xml.Serialization.XmlElement("属性情報")>
    Public zks As New Zokusei()

    ''' <summary>
    ''' 初期化を行う
    ''' </summary>
    Public Sub Init()
        ' Each Init call touches only its own subtree, so the order of these calls carries no
        ' dependency.
        KRC.Init()
        SRC.Init()
        ' Hri.Init resets both beam directions but not Hri.HC, so hanch settings survive a root
        ' Init.
        Hri.Init()
        Sbn.Init()
        ' kui.Init resets kp and kpr. The nested Pile_F_P and Pile_F_PR types are not fields of
        ' Pile, so this call does not reach them.
        kui.Init()
        ' zks.Init resets the project, geography and facility groups in place and empties the
        ' facility-division list.
        zks.Init()
    End Sub
End Class
