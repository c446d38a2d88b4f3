' Defines the tree of objects that XmlSerializer maps to and from one settings document, with
' every element and array name given in Japanese by attributes. AS_Root owns six sections: basic
' and supplementary settings, beams, deck slab, piles and attributes. Each section owns nested
' objects and lists down to leaf records of doubles, integer codes and strings. Every child object
' and list is created when its owner is constructed, so a fresh tree has no Nothing members. Each
' Init resets its own fields and then calls Init on its children, giving one reset path from the
' root downward; the beam classes add Set_hpwData and Set_AdvData to size or append list entries.
Imports System.Xml.Serialization
''' <summary>
''' With no XmlRoot attribute on this class, XmlSerializer names the document's root element after
''' the class, AS_Root, and writes the six public fields as its children under the Japanese names in
''' their XmlElement attributes.
''' </summary>
Public Class AS_Root
    ''' <summary>
    ''' 基本設定-RC横桟橋
    ''' </summary>
    <XmlElement("基本設定-RC横桟橋")> Public KRC As RCKihon
    ''' <summary>
    ''' 補足情報-RC横桟橋
    ''' </summary>
    <XmlElement("補足情報-RC横桟橋")> Public SRC As RCHosoku
    ''' <summary>
    ''' 梁設定
    ''' </summary>
    <XmlElement("梁設定")> Public Hri As J_Hari
    ''' <summary>
    ''' 床版設定
    ''' </summary>
    <XmlElement("床版設定")> Public Sbn As S_Ban
    ''' <summary>
    ''' 杭設定
    ''' </summary>
    <XmlElement("杭設定")> Public kui As Pile
    ''' <summary>
    ''' 属性情報
    ''' </summary>
    <XmlElement("属性情報")> Public zks As Zokusei

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        ' The serializer needs this public parameterless constructor. Creating all six sections
        ' here means a document that omits one of them still loads with a non-null section holding
        ' reset values, because the serializer only assigns members it finds in the XML.
        Me.KRC = New RCKihon
        Me.SRC = New RCHosoku
        Me.Hri = New J_Hari
        Me.Sbn = New S_Ban
        Me.kui = New Pile
        Me.zks = New Zokusei
    End Sub

    ''' <summary>
    ''' 初期化
    ''' </summary>
    Public Sub Init()
        ' Resets the whole tree in place rather than replacing the sections, so references a
        ' caller already holds to KRC, a beam list or any other child still point at the live
        ' objects and now see zeros, empty strings and empty lists. Each call assumes its field is
        ' not Nothing; a section set to Nothing from outside makes this line throw
        ' NullReferenceException.
        Me.KRC.Init()
        Me.SRC.Init()
        Me.Hri.Init()
        Me.Sbn.Init()
        Me.kui.Init()
        Me.zks.Init()
    End Sub


    ''' <summary>
    ''' 基本設定-RC横桟橋
    ''' </summary>
    <XmlRoot("基本設定-RC横桟橋")> Public Class RCKihon
        ''' <summary>
        ''' 上部工-延長
        ''' </summary>
        <XmlElement("上部工-延長")> Public B_Length As Double
        ''' <summary>
        ''' 上部工-幅
        ''' </summary>
        <XmlElement("上部工-幅")> Public B_Width As Double
        ''' <summary>
        ''' 法線平行方向の梁の列数
        ''' </summary>
        <XmlElement("法線平行方向の梁の列数")> Public nHr_HH As Integer
        ''' <summary>
        ''' 法線直角方向の梁の列数
        ''' </summary>
        <XmlElement("法線直角方向の梁の列数")> Public nHr_HT As Integer
        ''' <summary>
        ''' 舗装厚
        ''' </summary>
        <XmlElement("舗装厚")> Public HosoAtsu As Double
        ''' <summary>
        ''' 渡版厚
        ''' </summary>
        <XmlElement("渡版厚")> Public W_Atsu As Double
        ''' <summary>
        ''' 渡版幅
        ''' </summary>
        <XmlElement("渡版幅")> Public W_Width As Double
        ''' <summary>
        ''' 渡版舗装厚
        ''' </summary>
        <XmlElement("渡版舗装厚")> Public WHAtsu As Double
        ''' <summary>
        ''' 上部工勾配
        ''' </summary>
        <XmlElement("上部工勾配")> Public Epron As Double
        ''' <summary>
        ''' 渡版勾配
        ''' </summary>
        <XmlElement("渡版勾配")> Public WEpron As Double
        ''' <summary>
        ''' 法線平行方向の杭の列数
        ''' </summary>
        <XmlElement("法線平行方向の杭の列数")> Public nKui_HH As Integer
        ''' <summary>
        ''' 法線直角方向の杭の列数
        ''' </summary>
        <XmlElement("法線直角方向の杭の列数")> Public nKui_HT As Integer
        ''' <summary>
        ''' 法線平行方向の杭間隔
        ''' </summary>
        <XmlArray("法線平行方向の杭間隔")>
        <XmlArrayItem("杭間隔")>
        Public T_Kui As New List(Of Double)
        ''' <summary>
        ''' 法線直角方向の杭間隔
        ''' </summary>
        <XmlArray("法線直角方向の杭間隔")>
        <XmlArrayItem("杭間隔")>
        Public Y_Kui As New List(Of Double)

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
            ' Routing the constructor through Init keeps the fresh state and the reset state
            ' identical, so each field's default is written in one place.
            Me.Init()
        End Sub

        ''' <summary>
        ''' 初期化
        ''' </summary>
        Public Sub Init()
            ' Counts and dimensions all return to zero. Nothing in this class ties nHr_HH, nHr_HT,
            ' nKui_HH or nKui_HT to the length of either spacing list, so a loaded document can
            ' carry a count that differs from its number of spacing entries.
            Me.B_Length = 0.0
            Me.B_Width = 0.0
            Me.nHr_HH = 0
            Me.nHr_HT = 0
            Me.HosoAtsu = 0.0
            Me.W_Atsu = 0.0
            Me.W_Width = 0.0
            Me.WHAtsu = 0.0
            Me.Epron = 0.0
            Me.WEpron = 0.0
            Me.nKui_HH = 0
            Me.nKui_HT = 0
            ' Both spacing lists are tagged XmlArray with item name 杭間隔, so each is written as one
            ' wrapper element holding one child per value; for example, T_Kui = [5.0, 5.0, 6.0]
            ' becomes 法線平行方向の杭間隔 containing three 杭間隔 elements. Clear empties the lists without
            ' replacing the list objects.
            Me.T_Kui.Clear()
            Me.Y_Kui.Clear()
        End Sub


    End Class

    ''' <summary>
    ''' 補足情報-RC横桟橋
    ''' </summary>
    <XmlRoot("補足情報-RC横桟橋")> Public Class RCHosoku
        ''' <summary>
        ''' 業務名称
        ''' </summary>
        <XmlElement("業務名称")> Public G_Name As String
        ''' <summary>
        ''' 桟橋種類
        ''' </summary>
        <XmlElement("桟橋種類")> Public S_Syurui As Integer
        ''' <summary>
        ''' 設計法
        ''' </summary>
        <XmlElement("設計法")> Public S_Sekkei As Integer
        ''' <summary>
        ''' 上部工天端高
        ''' </summary>
        <XmlElement("上部工天端高")> Public Jobu_Up As Double
        ''' <summary>
        ''' 上部工下端高
        ''' </summary>
        <XmlElement("上部工下端高")> Public Jobu_Dw As Double
        ''' <summary>
        ''' 設計水位
        ''' </summary>
        <XmlElement("設計水位")> Public S_Choi As Double
        ''' <summary>
        ''' 設計海底面-前面
        ''' </summary>
        <XmlElement("設計海底面-前面")> Public F_Suishin As Double
        ''' <summary>
        ''' 設計海底面-背面
        ''' </summary>
        <XmlElement("設計海底面-背面")> Public B_Suishin As Double
        ''' <summary>
        ''' 法勾配開始位置
        ''' </summary>
        <XmlElement("法勾配開始位置")> Public KobaiPosS As Double
        ''' <summary>
        ''' 法勾配終点位置
        ''' </summary>
        <XmlElement("法勾配終点位置")> Public KobaiPosE As Double

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
            ' Same pattern as RCKihon: construction and reset share Init, so a new object and a
            ' reset one cannot drift apart.
            Me.Init()
        End Sub

        ''' <summary>
        ''' 初期化
        ''' </summary>
        Public Sub Init()
            ' G_Name is reset to an empty string rather than Nothing, so code reading it after
            ' construction or Init gets a non-null string. S_Syurui and S_Sekkei are integer
            ' codes; zero is only their reset value, and nothing here checks their range.
            Me.G_Name = ""
            Me.S_Syurui = 0
            Me.S_Sekkei = 0
            Me.Jobu_Up = 0.0
            Me.Jobu_Dw = 0.0
            Me.S_Choi = 0.0
            Me.F_Suishin = 0.0
            Me.B_Suishin = 0.0
            Me.KobaiPosS = 0.0
            Me.KobaiPosE = 0.0
        End Sub


    End Class

    ''' <summary>
    ''' 梁設定
    ''' </summary>
    <XmlRoot("梁設定")> Public Class J_Hari
        ''' <summary>
        ''' 法線平行方向
        ''' </summary>
        <XmlElement("法線平行方向")> Public HH As J_Hr_HH
        ''' <summary>
        ''' 法線直角方向
        ''' </summary>
        <XmlElement("法線直角方向")> Public HT As J_Hr_HT

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
            ' Unlike most classes here, this constructor does not call Init; it relies on J_Hr_HH
            ' and J_Hr_HT resetting themselves in their own constructors.
            Me.HH = New J_Hr_HH
            Me.HT = New J_Hr_HT
        End Sub

        ''' <summary>
        ''' 初期化
        ''' </summary>
        Public Sub Init()
            ' Delegates to both directions; each resets its switch and both of its settings
            ' blocks.
            Me.HH.Init()
            Me.HT.Init()
        End Sub

        ''' <summary>
        ''' 法線平行方向
        ''' </summary>
        <XmlRoot("法線平行方向")> Public Class J_Hr_HH
            ''' <summary>
            ''' 設定方法選択SW
            ''' </summary>
            <XmlElement("設定方法選択SW")> Public hariPSW As Integer
            ''' <summary>
            ''' 寸法指定
            ''' </summary>
            <XmlElement("寸法指定")> Public hps As J_Hr_Size_HH
            ''' <summary>
            ''' 詳細設定
            ''' </summary>
            <XmlElement("詳細設定")> Public hpa As J_HrAdv_HH

            ''' <summary>
            ''' コンストラクタ
            ''' </summary>
            Public Sub New()
                ' hps and hpa must exist before Init runs two lines down, because Init calls Init
                ' on both; moving Me.Init() above these assignments would throw
                ' NullReferenceException.
                Me.hps = New J_Hr_Size_HH
                Me.hpa = New J_HrAdv_HH
                Me.Init()
            End Sub

            ''' <summary>
            ''' 初期化
            ''' </summary>
            Public Sub Init()
                ' hariPSW goes back to 0 while the size block hps and the detailed block hpa are
                ' both kept and reset. Nothing in this class reads the switch, so both blocks stay
                ' present and are serialized whatever its value.
                Me.hariPSW = 0
                Me.hps.Init()
                Me.hpa.Init()
            End Sub

            ''' <summary>
            ''' 寸法指定
            ''' </summary>
            <XmlRoot("寸法指定")> Public Class J_Hr_Size_HH
                ''' <summary>
                ''' 梁幅
                ''' </summary>
                <XmlArray("梁幅")>
                <XmlArrayItem("幅")>
                Public hpw As New List(Of Double)
                ''' <summary>
                ''' 梁高
                ''' </summary>
                <XmlElement("梁高")> Public hph As Double
                ''' <summary>
                ''' 左小梁幅
                ''' </summary>
                <XmlElement("左小梁幅")> Public hplkw As Double
                ''' <summary>
                ''' 左小梁高
                ''' </summary>
                <XmlElement("左小梁高")> Public hplkh As Double
                ''' <summary>
                ''' 右小梁幅
                ''' </summary>
                <XmlElement("右小梁幅")> Public hprkw As Double
                ''' <summary>
                ''' 右小梁高
                ''' </summary>
                <XmlElement("右小梁高")> Public hprkh As Double
                ''' <summary>
                ''' 左小梁形状
                ''' </summary>
                <XmlElement("左小梁形状")> Public hplkk As Integer
                ''' <summary>
                ''' 右小梁形状
                ''' </summary>
                <XmlElement("右小梁形状")> Public hprkk As Integer

                ''' <summary>
                ''' 寸法指定の初期化
                ''' </summary>
                Public Sub New()
                    ' Defers to Init, so a new size block starts with an empty width list and all
                    ' heights, widths and shape codes at zero.
                    Me.Init()
                End Sub

                ''' <summary>
                ''' 初期化
                ''' </summary>
                Public Sub Init()
                    ' hpw is an XmlArray with item name 幅, so it is written as one 梁幅 wrapper
                    ' holding one 幅 per width; the left and right 小梁 fields sit beside it as
                    ' single elements.
                    Me.hpw.Clear()
                    Me.hph = 0.0
                    Me.hplkw = 0.0
                    Me.hplkh = 0.0
                    Me.hprkw = 0.0
                    Me.hprkh = 0.0
                    Me.hplkk = 0
                    Me.hprkk = 0
                End Sub

                ''' <summary>
                ''' 梁幅の初期化
                ''' </summary>
                Public Sub Set_hpwData(n As Integer)
                    ' Rebuilds hpw to exactly n zero entries, discarding any widths already
                    ' present, so indexes 0 to n - 1 are valid afterwards. For n = 3 the list
                    ' becomes [0.0, 0.0, 0.0].
                    Me.hpw.Clear()
                    ' With n = 0 or any negative n, the range 0 To n - 1 is empty, the loop body
                    ' never runs and hpw is left empty without raising an error.
                    For i As Integer = 0 To n - 1
                        hpw.Add(0.0)
                    Next
                End Sub
            End Class
            ''' <summary>
            ''' 詳細設定
            ''' </summary>
            <XmlRoot("詳細設定")> Public Class J_HrAdv_HH
                ''' <summary>
                ''' 小梁
                ''' </summary>
                <XmlElement("小梁")> Public hpk As New List(Of J_HrsAdv_HH)
                ''' <summary>
                ''' 梁
                ''' </summary>
                <XmlElement("梁")> Public hph As New List(Of J_HrmAdv_HH)

                ''' <summary>
                ''' コンストラクタ
                ''' </summary>
                Public Sub New()
                    ' Both lists start empty, so after loading they hold just the 小梁 and 梁 groups
                    ' read from the document.
                    Me.Init()
                End Sub

                ''' <summary>
                ''' 初期化
                ''' </summary>
                Public Sub Init()
                    ' Both lists use XmlElement rather than XmlArray, so there is no wrapper: each
                    ' J_HrsAdv_HH is written as its own 小梁 element and each J_HrmAdv_HH as its own
                    ' 梁 element, repeated directly inside 詳細設定. Clearing removes every item and
                    ' does not call Init on any of them.
                    Me.hpk.Clear()
                    Me.hph.Clear()
                End Sub

                ''' <summary>
                ''' 小梁
                ''' </summary>
                <XmlRoot("小梁")> Public Class J_HrsAdv_HH
                    ''' <summary>
                    ''' 要素
                    ''' </summary>
                    <XmlElement("要素")> Public hpke As New List(Of J_HrsAdvData_HH)
                    ''' <summary>
                    ''' 小梁形状
                    ''' </summary>
                    <XmlElement("小梁形状")> Public hpkk As Integer

                    ''' <summary>
                    ''' コンストラクタ
                    ''' </summary>
                    Public Sub New()
                        ' Same construct-through-Init pattern; a new 小梁 group has no elements and
                        ' shape code 0.
                        Me.Init()
                    End Sub

                    ''' <summary>
                    ''' 初期化
                    ''' </summary>
                    Public Sub Init()
                        ' hpke is also an XmlElement list, so its items appear as repeated 要素
                        ' elements inside this 小梁 element. hpkk is a single shape code for the
                        ' whole group rather than a value stored per element.
                        Me.hpke.Clear()
                        Me.hpkk = 0
                    End Sub

                    ''' <summary>
                    ''' データの設定
                    ''' </summary>
                    Public Sub Set_AdvData(x As Double, h As Double, b As Double, bl As Double, br As Double)
                        ' Builds a fresh record on every call, so no two list entries share an
                        ' instance. The parameters map in order: x to the position hpkel, h to the
                        ' height hpkeh, b to the width hpkew, bl to the left width hpkewl and br
                        ' to the right width hpkewr.
                        Dim ss As New J_HrsAdvData_HH
                        ss.hpkel = x
                        ss.hpkeh = h
                        ss.hpkew = b
                        ss.hpkewl = bl
                        ss.hpkewr = br

                        ' Appends without checking for an entry at the same position, so the list
                        ' keeps call order and duplicates. For example, calling Set_AdvData(2.0,
                        ' 0.5, 0.4, 0.2, 0.2) twice yields two identical 要素 elements in that
                        ' order.
                        Me.hpke.Add(ss)
                    End Sub

                    ''' <summary>
                    ''' 要素
                    ''' </summary>
                    <XmlRoot("要素")> Public Class J_HrsAdvData_HH
                        ''' <summary>
                        ''' 位置
                        ''' </summary>
                        <XmlElement("位置")> Public hpkel As Double
                        ''' <summary>
                        ''' 高さ
                        ''' </summary>
                        <XmlElement("高さ")> Public hpkeh As Double
                        ''' <summary>
                        ''' 幅
                        ''' </summary>
                        <XmlElement("幅")> Public hpkew As Double
                        ''' <summary>
                        ''' 幅-左
                        ''' </summary>
                        <XmlElement("幅-左")> Public hpkewl As Double
                        ''' <summary>
                        ''' 幅-右
                        ''' </summary>
                        <XmlElement("幅-右")> Public hpkewr As Double

                        ''' <summary>
                        ''' データの初期化
                        ''' </summary>
                        Public Sub New()
                            ' A new element holds zeros until Set_AdvData or the serializer
                            ' assigns its five values.
                            Me.Init()
                        End Sub

                        ''' <summary>
                        ''' 初期化
                        ''' </summary>
                        Public Sub Init()
                            ' Init is public as well as called from the constructor, so an element
                            ' already in hpke can be zeroed in place without removing it from the
                            ' list.
                            Me.hpkel = 0.0
                            Me.hpkeh = 0.0
                            Me.hpkew = 0.0
                            Me.hpkewl = 0.0
                            Me.hpkewr = 0.0
                        End Sub
                    End Class

                End Class

                ''' <summary>
                ''' 梁
                ''' </summary>
                <XmlRoot("梁")> Public Class J_HrmAdv_HH
                    ''' <summary>
                    ''' 要素
                    ''' </summary>
                    <XmlElement("要素")> Public hphe As New List(Of J_HrmAdvData_HH)

                    ''' <summary>
                    ''' コンストラクタ
                    ''' </summary>
                    Public Sub New()
                        ' Same pattern as the 小梁 group without the shape code: a 梁 group holds
                        ' only its list of elements.
                        Me.Init()
                    End Sub

                    ''' <summary>
                    ''' 初期化
                    ''' </summary>
                    Public Sub Init()
                        ' Empties the element list; J_HrmAdv_HH has no scalar of its own to reset.
                        Me.hphe.Clear()
                    End Sub

                    ''' <summary>
                    ''' データの設定
                    ''' </summary>
                    Public Sub Set_AdvData(x As Double, h As Double, b As Double, bl As Double, br As Double)
                        ' Mirrors the 小梁 version field for field: x, h, b, bl and br go to hphel,
                        ' hpheh, hphew, hphewl and hphewr of a newly created record.
                        Dim ss As New J_HrmAdvData_HH
                        ss.hphel = x
                        ss.hpheh = h
                        ss.hphew = b
                        ss.hphewl = bl
                        ss.hphewr = br

                        ' Appends at the end with no ordering or duplicate check, so the
                        ' serialized order of 要素 elements is the call order, not sorted by
                        ' position.
                        Me.hphe.Add(ss)
                    End Sub


                    ''' <summary>
                    ''' 要素
                    ''' </summary>
                    <XmlRoot("要素")> Public Class J_HrmAdvData_HH
                        ''' <summary>
                        ''' 位置
                        ''' </summary>
                        <XmlElement("位置")> Public hphel As Double
                        ''' <summary>
                        ''' 高さ
                        ''' </summary>
                        <XmlElement("高さ")> Public hpheh As Double
                        ''' <summary>
                        ''' 幅
                        ''' </summary>
                        <XmlElement("幅")> Public hphew As Double
                        ''' <summary>
                        ''' 幅-左
                        ''' </summary>
                        <XmlElement("幅-左")> Public hphewl As Double
                        ''' <summary>
                        ''' 幅-右
                        ''' </summary>
                        <XmlElement("幅-右")> Public hphewr As Double

                        ''' <summary>
                        ''' コンストラクタ
                        ''' </summary>
                        Public Sub New()
                            ' Constructor and Init share the reset, so a record made by the
                            ' serializer starts from zeros before its 位置, 高さ and 幅 elements are
                            ' applied; any of them missing from the XML stays zero.
                            Me.Init()
                        End Sub

                        ''' <summary>
                        ''' 初期化
                        ''' </summary>
                        Public Sub Init()
                            ' Zeroes all five numbers; a record reused after this call reads as
                            ' position 0 with zero height and widths.
                            Me.hphel = 0.0
                            Me.hpheh = 0.0
                            Me.hphew = 0.0
                            Me.hphewl = 0.0
                            Me.hphewr = 0.0
                        End Sub

                    End Class

                End Class

            End Class

        End Class

        ''' <summary>
        ''' 法線直角方向
        ''' </summary>
        <XmlRoot("法線直角方向")> Public Class J_Hr_HT
            ''' <summary>
            ''' 設定方法選択SW
            ''' </summary>
            <XmlElement("設定方法選択SW")> Public hariPSW As Integer
            ''' <summary>
            ''' 寸法指定
            ''' </summary>
            <XmlElement("寸法指定")> Public hps As J_Hr_Size_HT
            ''' <summary>
            ''' 詳細設定
            ''' </summary>
            <XmlElement("詳細設定")> Public hpa As J_HrAdv_HT

            ''' <summary>
            ''' コンストラクタ
            ''' </summary>
            Public Sub New()
                ' Same order rule as the parallel-direction class: hps and hpa are created before
                ' Init, which dereferences both.
                Me.hps = New J_Hr_Size_HT
                Me.hpa = New J_HrAdv_HT
                ' Running Init after the two New calls keeps construction and reset identical for
                ' this direction too.
                Me.Init()
            End Sub

            ''' <summary>
            ''' 初期化
            ''' </summary>
            Public Sub Init()
                ' The layout matches J_Hr_HH, but every type in this direction is separate, so the
                ' two directions' XML shapes can be changed independently and an edit to one does
                ' not affect the other.
                Me.hariPSW = 0
                Me.hps.Init()
                Me.hpa.Init()
            End Sub

            ''' <summary>
            ''' 寸法設定
            ''' </summary>
            <XmlRoot("寸法設定")> Public Class J_Hr_Size_HT
                ''' <summary>
                ''' 梁幅
                ''' </summary>
                <XmlArray("梁幅")>
                <XmlArrayItem("幅")>
                Public hpw As New List(Of Double)
                ''' <summary>
                ''' 梁高
                ''' </summary>
                <XmlElement("梁高")> Public hph As Double
                ''' <summary>
                ''' 海側小梁幅
                ''' </summary>
                <XmlElement("海側小梁幅")> Public hplkw As Double
                ''' <summary>
                ''' 海側小梁高
                ''' </summary>
                <XmlElement("海側小梁高")> Public hplkh As Double
                ''' <summary>
                ''' 陸側小梁幅
                ''' </summary>
                <XmlElement("陸側小梁幅")> Public hprkw As Double
                ''' <summary>
                ''' 陸側小梁高
                ''' </summary>
                <XmlElement("陸側小梁高")> Public hprkh As Double
                ''' <summary>
                ''' 海側小梁形状
                ''' </summary>
                <XmlElement("海側小梁形状")> Public hplkk As Integer
                ''' <summary>
                ''' 陸側小梁形状
                ''' </summary>
                <XmlElement("陸側小梁形状")> Public hprkk As Integer

                ''' <summary>
                ''' 寸法設定の初期化
                ''' </summary>
                Public Sub New()
                    ' The class's own XmlRoot name is 寸法設定, but when it is nested, the XmlElement
                    ' name on J_Hr_HT.hps, 寸法指定, is the element name the serializer writes and
                    ' reads.
                    Me.Init()
                End Sub

                ''' <summary>
                ''' 初期化
                ''' </summary>
                Public Sub Init()
                    ' Same reset as the parallel-direction size block; here the XML names label
                    ' the l and r fields as sea side and land side instead of left and right.
                    Me.hpw.Clear()
                    Me.hph = 0.0
                    Me.hplkw = 0.0
                    Me.hplkh = 0.0
                    Me.hprkw = 0.0
                    Me.hprkh = 0.0
                    Me.hplkk = 0
                    Me.hprkk = 0
                End Sub

                ''' <summary>
                ''' 梁幅の初期化
                ''' </summary>
                Public Sub Set_hpwData(n As Integer)
                    ' Resizes hpw to n zeros like J_Hr_Size_HH.Set_hpwData; calling it with n = 2
                    ' after n = 4 leaves two entries, not four.
                    Me.hpw.Clear()
                    ' A non-positive n gives an empty loop range and an empty list.
                    For i As Integer = 0 To n - 1
                        hpw.Add(0.0)
                    Next
                End Sub

            End Class

            ''' <summary>
            ''' 詳細設定
            ''' </summary>
            <XmlRoot("詳細設定")> Public Class J_HrAdv_HT
                ''' <summary>
                ''' 小梁
                ''' </summary>
                <XmlElement("小梁")> Public hpk As New List(Of J_HrsAdv_HT)
                ''' <summary>
                ''' 梁
                ''' </summary>
                <XmlElement("梁")> Public hph As New List(Of J_HrmAdv_HT)

                ''' <summary>
                ''' コンストラクタ
                ''' </summary>
                Public Sub New()
                    ' Both lists start empty, so a loaded 詳細設定 holds only the 小梁 and 梁 groups read
                    ' from the document.
                    Me.Init()
                End Sub

                ''' <summary>
                ''' 初期化
                ''' </summary>
                Public Sub Init()
                    ' As in the HH version, both lists are written as repeated elements with no
                    ' wrapper, and clearing does not reset the removed items.
                    Me.hpk.Clear()
                    Me.hph.Clear()
                End Sub

                ''' <summary>
                ''' 小梁
                ''' </summary>
                <XmlRoot("小梁")> Public Class J_HrsAdv_HT
                    ''' <summary>
                    ''' 要素
                    ''' </summary>
                    <XmlElement("要素")> Public hpke As New List(Of J_HrsAdvData_HT)
                    ''' <summary>
                    ''' 小梁形状
                    ''' </summary>
                    <XmlElement("小梁形状")> Public hpkk As Integer

                    ''' <summary>
                    ''' コンストラクタ
                    ''' </summary>
                    Public Sub New()
                        ' A new 小梁 group for this direction starts empty with shape code 0.
                        Me.Init()
                    End Sub

                    ''' <summary>
                    ''' 初期化
                    ''' </summary>
                    Public Sub Init()
                        ' Clears the element list and the group's single shape code.
                        Me.hpke.Clear()
                        Me.hpkk = 0
                    End Sub

                    ''' <summary>
                    ''' データの設定
                    ''' </summary>
                    Public Sub Set_AdvData(x As Double, h As Double, b As Double, bl As Double, br As Double)
                        ' Uses the same argument mapping as the HH version, except that hpkewl and
                        ' hpkewr are written as 幅-海 and 幅-陸. For example, Set_AdvData(3.0, 0.6,
                        ' 0.5, 0.25, 0.3) stores 0.25 under 幅-海 and 0.3 under 幅-陸.
                        Dim ss As New J_HrsAdvData_HT
                        ss.hpkel = x
                        ss.hpkeh = h
                        ss.hpkew = b
                        ss.hpkewl = bl
                        ss.hpkewr = br

                        ' Appends a new record on each call; nothing limits the count or removes
                        ' duplicates.
                        Me.hpke.Add(ss)
                    End Sub


                    ''' <summary>
                    ''' 要素
                    ''' </summary>
                    <XmlRoot("要素")> Public Class J_HrsAdvData_HT
                        ''' <summary>
                        ''' 位置
                        ''' </summary>
                        <XmlElement("位置")> Public hpkel As Double
                        ''' <summary>
                        ''' 高さ
                        ''' </summary>
                        <XmlElement("高さ")> Public hpkeh As Double
                        ''' <summary>
                        ''' 幅
                        ''' </summary>
                        <XmlElement("幅")> Public hpkew As Double
                        ''' <summary>
                        ''' 幅-海
                        ''' </summary>
                        <XmlElement("幅-海")> Public hpkewl As Double
                        ''' <summary>
                        ''' 幅-陸
                        ''' </summary>
                        <XmlElement("幅-陸")> Public hpkewr As Double

                        ''' <summary>
                        ''' データの初期化
                        ''' </summary>
                        Public Sub New()
                            ' Construction defers to Init, so records created by the serializer
                            ' start at zero.
                            Me.Init()
                        End Sub

                        ''' <summary>
                        ''' 初期化
                        ''' </summary>
                        Public Sub Init()
                            ' Resets the five values in place; the record stays in whatever list
                            ' holds it.
                            Me.hpkel = 0.0
                            Me.hpkeh = 0.0
                            Me.hpkew = 0.0
                            Me.hpkewl = 0.0
                            Me.hpkewr = 0.0
                        End Sub
                    End Class

                End Class

                ''' <summary>
                ''' 梁
                ''' </summary>
                <XmlRoot("梁")> Public Class J_HrmAdv_HT
                    ''' <summary>
                    ''' 要素
                    ''' </summary>
                    <XmlElement("要素")> Public hphe As New List(Of J_HrmAdvData_HT)

                    ''' <summary>
                    ''' コンストラクタ
                    ''' </summary>
                    Public Sub New()
                        ' A group holds only its element list, and construction leaves it empty.
                        Me.Init()
                    End Sub

                    ''' <summary>
                    ''' 初期化
                    ''' </summary>
                    Public Sub Init()
                        ' Clear drops every element; the 梁 group has no shape code to reset.
                        Me.hphe.Clear()
                    End Sub

                    ''' <summary>
                    ''' データの設定
                    ''' </summary>
                    Public Sub Set_AdvData(x As Double, h As Double, b As Double, bl As Double, br As Double)
                        ' Copies x, h, b, bl and br into hphel, hpheh, hphew, hphewl and hphewr of
                        ' a new record.
                        Dim ss As New J_HrmAdvData_HT
                        ss.hphel = x
                        ss.hpheh = h
                        ss.hphew = b
                        ss.hphewl = bl
                        ss.hphewr = br

                        ' Records are appended in call order and written in that order as 要素
                        ' elements.
                        Me.hphe.Add(ss)
                    End Sub

                    ''' <summary>
                    ''' 要素
                    ''' </summary>
                    <XmlRoot("要素")> Public Class J_HrmAdvData_HT
                        ''' <summary>
                        ''' 位置
                        ''' </summary>
                        <XmlElement("位置")> Public hphel As Double
                        ''' <summary>
                        ''' 高さ
                        ''' </summary>
                        <XmlElement("高さ")> Public hpheh As Double
                        ''' <summary>
                        ''' 幅
                        ''' </summary>
                        <XmlElement("幅")> Public hphew As Double
                        ''' <summary>
                        ''' 幅-海
                        ''' </summary>
                        <XmlElement("幅-海")> Public hphewl As Double
                        ''' <summary>
                        ''' 幅-陸
                        ''' </summary>
                        <XmlElement("幅-陸")> Public hphewr As Double


                        ''' <summary>
                        ''' コンストラクタ
                        ''' </summary>
                        Public Sub New()
                            ' Same construct-through-Init rule as the other element records.
                            Me.Init()
                        End Sub

                        ''' <summary>
                        ''' 初期化
                        ''' </summary>
                        Public Sub Init()
                            ' Zeroes the position, the height and the three widths.
                            Me.hphel = 0.0
                            Me.hpheh = 0.0
                            Me.hphew = 0.0
                            Me.hphewl = 0.0
                            Me.hphewr = 0.0
                        End Sub

                    End Class

                End Class

            End Class

        End Class

    End Class

    ''' <summary>
    ''' 床版設定
    ''' </summary>
    <XmlRoot("床版設定")> Public Class S_Ban
        ''' <summary>
        ''' 内部
        ''' </summary>
        <XmlElement("内部")> Public inside As Double
        ''' <summary>
        ''' 端部-法線直角方向海側
        ''' </summary>
        <XmlElement("端部-法線直角方向海側")> Public edgHTs As Double
        ''' <summary>
        ''' 端部-法線直角方向陸側
        ''' </summary>
        <XmlElement("端部-法線直角方向陸側")> Public edgHTg As Double
        ''' <summary>
        ''' 端部-法線平行方向左側
        ''' </summary>
        <XmlElement("端部-法線平行方向左側")> Public edgHHl As Double
        ''' <summary>
        ''' 端部-法線平行方向右側
        ''' </summary>
        <XmlElement("端部-法線平行方向右側")> Public edgHHr As Double

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
            ' Slab thicknesses start at zero through Init.
            Me.Init()
        End Sub

        ''' <summary>
        ''' 初期化
        ''' </summary>
        Public Sub Init()
            ' One interior value and four edge values are separate fields, and Init zeroes all
            ' five independently; no edge value falls back to inside.
            Me.inside = 0.0
            Me.edgHTs = 0.0
            Me.edgHTg = 0.0
            Me.edgHHl = 0.0
            Me.edgHHr = 0.0
        End Sub


    End Class

    ''' <summary>
    ''' 杭設定
    ''' </summary>
    <XmlRoot("杭設定")> Public Class Pile
        ''' <summary>
        ''' 杭配置
        ''' </summary>
        <XmlElement("杭配置")> Public kp As Pile_P
        ''' <summary>
        ''' 杭配置補強
        ''' </summary>
        <XmlElement("杭配置補強")> Public kpr As Pile_PR

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
            ' Like J_Hari, this constructor does not call Init and depends on Pile_P and Pile_PR
            ' resetting themselves when constructed.
            Me.kp = New Pile_P
            Me.kpr = New Pile_PR
        End Sub

        ''' <summary>
        ''' 初期化
        ''' </summary>
        Public Sub Init()
            ' Resets the placement block kp and the reinforcement block kpr, the two fields this
            ' class serializes.
            Me.kp.Init()
            Me.kpr.Init()
        End Sub

        ''' <summary>
        ''' 杭配置
        ''' </summary>
        <XmlRoot("杭配置")> Public Class Pile_P
            ''' <summary>
            ''' 法線平行方向毎設定SW
            ''' </summary>
            <XmlElement("法線平行方向毎設定SW")> Public kSW As Integer
            ''' <summary>
            ''' 法線平行方向
            ''' </summary>
            <XmlElement("法線平行方向")> Public kHH As New List(Of Pile_pHH)

            ''' <summary>
            ''' コンストラクタ
            ''' </summary>
            Public Sub New()
                ' Starts with switch 0 and no rows.
                Me.Init()
            End Sub

            ''' <summary>
            ''' 初期化
            ''' </summary>
            Public Sub Init()
                ' kHH is an XmlElement list of Pile_pHH, and each of those holds an XmlElement
                ' list of Pile_pHT. This gives a two-level grid written as repeated 法線平行方向
                ' elements, each containing repeated 法線直角方向 elements; two rows of three hold six
                ' pile records. Rows may differ in length because nothing here enforces equal
                ' counts, and Clear drops the whole grid.
                Me.kSW = 0
                Me.kHH.Clear()
            End Sub

            ''' <summary>
            ''' 法線平行方向
            ''' </summary>
            <XmlRoot("法線平行方向")> Public Class Pile_pHH
                ''' <summary>
                ''' 法線直角方向
                ''' </summary>
                <XmlElement("法線直角方向")> Public kHT As New List(Of Pile_pHT)

                ''' <summary>
                ''' コンストラクタ
                ''' </summary>
                Public Sub New()
                    ' A new row starts with no pile records.
                    Me.Init()
                End Sub

                ''' <summary>
                ''' 初期化
                ''' </summary>
                Public Sub Init()
                    ' Removing records from the row does not reset them, so a record still
                    ' referenced elsewhere keeps its values.
                    Me.kHT.Clear()
                End Sub

                ''' <summary>
                ''' データ
                ''' </summary>
                <XmlRoot("法線直角方向")> Public Class Pile_pHT
                    ''' <summary>
                    ''' 位置X
                    ''' </summary>
                    <XmlElement("位置X")> Public kx As Double
                    ''' <summary>
                    ''' 位置Y
                    ''' </summary>
                    <XmlElement("位置Y")> Public ky As Double
                    ''' <summary>
                    ''' 位置Z
                    ''' </summary>
                    <XmlElement("位置Z")> Public kz As Double
                    ''' <summary>
                    ''' 杭種1
                    ''' </summary>
                    <XmlElement("杭種1")> Public kk1 As Integer
                    ''' <summary>
                    ''' 杭長
                    ''' </summary>
                    <XmlElement("杭長")> Public kl As Double
                    ''' <summary>
                    ''' 傾斜角
                    ''' </summary>
                    <XmlElement("傾斜角")> Public kia As Double
                    ''' <summary>
                    ''' 傾斜角方向
                    ''' </summary>
                    <XmlElement("傾斜角方向")> Public kiad As Double
                    ''' <summary>
                    ''' 杭径
                    ''' </summary>
                    <XmlElement("杭径")> Public kd As Double
                    ''' <summary>
                    ''' 杭厚さ1
                    ''' </summary>
                    <XmlElement("杭厚さ1")> Public kt1 As Double
                    ''' <summary>
                    ''' 継杭-上杭長
                    ''' </summary>
                    <XmlElement("継杭-上杭長")> Public kjl As Double
                    ''' <summary>
                    ''' 杭種2
                    ''' </summary>
                    <XmlElement("杭種2")> Public kk2 As Integer
                    ''' <summary>
                    ''' 杭厚さ2
                    ''' </summary>
                    <XmlElement("杭厚さ2")> Public kt2 As Double
                    ''' <summary>
                    ''' 充填材
                    ''' </summary>
                    <XmlElement("充填材")> Public kj As New List(Of Pile_pJTN)

                    ''' <summary>
                    ''' コンストラクタ
                    ''' </summary>
                    Public Sub New()
                        ' Construct-through-Init, so a new pile record has every coordinate,
                        ' dimension and code at zero and an empty filler list.
                        Me.Init()
                    End Sub

                    ''' <summary>
                    ''' 初期化
                    ''' </summary>
                    Public Sub Init()
                        ' kk1 and kk2 are integer codes and the rest are doubles. Init gives no
                        ' non-zero defaults, so a record loaded from XML that omits an element
                        ' keeps zero for it.
                        Me.kx = 0.0
                        Me.ky = 0.0
                        Me.kz = 0.0
                        Me.kk1 = 0
                        Me.kl = 0.0
                        Me.kia = 0.0
                        Me.kiad = 0.0
                        Me.kd = 0.0
                        Me.kt1 = 0.0
                        Me.kjl = 0.0
                        Me.kk2 = 0
                        Me.kt2 = 0.0
                        ' kj is an XmlElement list, so each Pile_pJTN is written as its own 充填材
                        ' element inside the record; clearing leaves the record with no filler
                        ' entries.
                        Me.kj.Clear()
                    End Sub
                    ''' <summary>
                    ''' 充填材
                    ''' </summary>
                    <XmlRoot("充填材")> Public Class Pile_pJTN
                        ''' <summary>
                        ''' 上限位置
                        ''' </summary>
                        <XmlElement("上限位置")> Public kjjl As Double
                        ''' <summary>
                        ''' 有無
                        ''' </summary>
                        <XmlElement("有無")> Public kjpa As Integer

                        ''' <summary>
                        ''' 初期値
                        ''' </summary>
                        Public Sub New()
                            ' This class has no Init, so resetting an existing entry means
                            ' assigning both fields directly. The constructor sets kjjl to 0.0 and
                            ' kjpa to 0.
                            Me.kjjl = 0.0
                            Me.kjpa = 0
                        End Sub
                    End Class

                End Class

            End Class

        End Class

        ''' <summary>
        ''' 杭配置補強
        ''' </summary>
        <XmlRoot("杭配置補強")> Public Class Pile_PR
            ''' <summary>
            ''' 法線平行方向毎設定SW
            ''' </summary>
            <XmlElement("法線平行方向毎設定SW")> Public kpSW As Integer
            ''' <summary>
            ''' 法線平行方向
            ''' </summary>
            <XmlElement("法線平行方向")> Public kpHH As New List(Of Pile_prHH)

            ''' <summary>
            ''' コンストラクタ
            ''' </summary>
            Public Sub New()
                ' Same shape as Pile_P: switch 0 and an empty list of rows.
                Me.Init()
            End Sub

            ''' <summary>
            ''' 初期化
            ''' </summary>
            Public Sub Init()
                ' kpHH forms the same two-level grid as Pile_P.kHH, with Pile_prHH rows holding
                ' Pile_prHT records. Nothing links this grid's dimensions to the placement grid in
                ' kp.
                Me.kpSW = 0
                Me.kpHH.Clear()
            End Sub


            ''' <summary>
            ''' 法線平行方向
            ''' </summary>
            <XmlRoot("法線平行方向")> Public Class Pile_prHH
                ''' <summary>
                ''' 法線直角方向
                ''' </summary>
                <XmlElement("法線直角方向")> Public kpHT As New List(Of Pile_prHT)

                ''' <summary>
                ''' コンストラクタ
                ''' </summary>
                Public Sub New()
                    ' A new row starts with no records.
                    Me.Init()
                End Sub

                ''' <summary>
                ''' 初期化
                ''' </summary>
                Public Sub Init()
                    ' Removes every record in the row without resetting them.
                    Me.kpHT.Clear()
                End Sub

                ''' <summary>
                ''' データ
                ''' </summary>
                <XmlRoot("法線直角方向")> Public Class Pile_prHT
                    ''' <summary>
                    ''' 補強補修方法
                    ''' </summary>
                    <XmlElement("補強補修方法")> Public sw_Hokyo As Integer
                    ''' <summary>
                    ''' 位置上限
                    ''' </summary>
                    <XmlElement("位置上限")> Public Hyko_u As Double
                    ''' <summary>
                    ''' 位置下限
                    ''' </summary>
                    <XmlElement("位置下限")> Public Hyko_l As Double
                    ''' <summary>
                    ''' コンクリート厚
                    ''' </summary>
                    <XmlElement("コンクリート厚")> Public Atsu_C As Double
                    ''' <summary>
                    ''' 鋼板径
                    ''' </summary>
                    <XmlElement("鋼板径")> Public KuiKei_S As Double
                    ''' <summary>
                    ''' 鋼板厚
                    ''' </summary>
                    <XmlElement("鋼板厚")> Public Atsu_S As Double
                    ''' <summary>
                    ''' 鋼材種類
                    ''' </summary>
                    <XmlElement("鋼材種類")> Public Kzi As Integer
                    ''' <summary>
                    ''' スリット数-上部
                    ''' </summary>
                    <XmlElement("スリット数-上部")> Public Slt_N_u As Integer
                    ''' <summary>
                    ''' スリット数-下部
                    ''' </summary>
                    <XmlElement("スリット数-下部")> Public Slt_N_l As Integer
                    ''' <summary>
                    ''' スリット長-上部
                    ''' </summary>
                    <XmlElement("スリット長-上部")> Public Slt_L_u As Double
                    ''' <summary>
                    ''' スリット長-下部
                    ''' </summary>
                    <XmlElement("スリット長-下部")> Public Slt_L_l As Double
                    ''' <summary>
                    ''' スリット幅-上部
                    ''' </summary>
                    <XmlElement("スリット幅-上部")> Public Slt_B_u As Double
                    ''' <summary>
                    ''' スリット幅-下部
                    ''' </summary>
                    <XmlElement("スリット幅-下部")> Public Slt_B_l As Double

                    ''' <summary>
                    ''' コンストラクタ
                    ''' </summary>
                    Public Sub New()
                        ' A new reinforcement record starts through Init with every value at zero.
                        Me.Init()
                    End Sub

                    ''' <summary>
                    ''' 初期化
                    ''' </summary>
                    Public Sub Init()
                        ' sw_Hokyo and Kzi are integer codes. The six slit fields come in three
                        ' upper and lower pairs (count, length and width), and all reset to zero.
                        Me.sw_Hokyo = 0
                        Me.Hyko_u = 0.0
                        Me.Hyko_l = 0.0
                        Me.Atsu_C = 0.0
                        Me.KuiKei_S = 0.0
                        Me.Atsu_S = 0.0
                        Me.Kzi = 0
                        Me.Slt_N_u = 0
                        Me.Slt_N_l = 0
                        Me.Slt_L_u = 0.0
                        Me.Slt_L_l = 0.0
                        Me.Slt_B_u = 0.0
                        Me.Slt_B_l = 0.0
                    End Sub

                End Class

            End Class

        End Class

        ''' <summary>
        ''' 杭自由配置
        ''' </summary>
        <XmlRoot("杭自由配置")> Public Class Pile_F_P
            ''' <summary>
            ''' 杭要素
            ''' </summary>
            <XmlElement("杭要素")> Public kfe As New List(Of Pile_F_PE)

            ''' <summary>
            ''' コンストラクタ
            ''' </summary>
            Public Sub New()
                ' Pile_F_P starts with an empty kfe list.
                Me.Init()
            End Sub

            ''' <summary>
            ''' 初期化
            ''' </summary>
            Public Sub Init()
                ' kfe is an XmlElement list, so each Pile_F_PE appears as a repeated 杭要素 element
                ' with no wrapper; unlike kp, the records form a flat list rather than a grid of
                ' rows.
                Me.kfe.Clear()
            End Sub

            ''' <summary>
            ''' 杭要素
            ''' </summary>
            <XmlRoot("杭要素")> Public Class Pile_F_PE
                ''' <summary>
                ''' 位置X
                ''' </summary>
                <XmlElement("位置X")> Public kx As Double
                ''' <summary>
                ''' 位置Y
                ''' </summary>
                <XmlElement("位置Y")> Public ky As Double
                ''' <summary>
                ''' 位置Z
                ''' </summary>
                <XmlElement("位置Z")> Public kz As Double
                ''' <summary>
                ''' 杭種1
                ''' </summary>
                <XmlElement("杭種1")> Public kk1 As Integer
                ''' <summary>
                ''' 杭長
                ''' </summary>
                <XmlElement("杭長")> Public kl As Double
                ''' <summary>
                ''' 傾斜角
                ''' </summary>
                <XmlElement("傾斜角")> Public kia As Double
                ''' <summary>
                ''' 傾斜角方向
                ''' </summary>
                <XmlElement("傾斜角方向")> Public kiad As Double
                ''' <summary>
                ''' 杭径
                ''' </summary>
                <XmlElement("杭径")> Public kd As Double
                ''' <summary>
                ''' 杭厚さ1
                ''' </summary>
                <XmlElement("杭厚さ1")> Public kt1 As Double
                ''' <summary>
                ''' 継杭-上杭長
                ''' </summary>
                <XmlElement("継杭-上杭長")> Public kjl As Double
                ''' <summary>
                ''' 杭種2
                ''' </summary>
                <XmlElement("杭種2")> Public kk2 As Integer
                ''' <summary>
                ''' 杭厚さ2
                ''' </summary>
                <XmlElement("杭厚さ2")> Public kt2 As Double
                ''' <summary>
                ''' 充填材
                ''' </summary>
                <XmlElement("充填材")> Public kj As New List(Of Pile_fJTN)

                ''' <summary>
                ''' コンストラクタ
                ''' </summary>
                Public Sub New()
                    ' Construct-through-Init, so each new record has every value at zero and no
                    ' filler entries.
                    Me.Init()
                End Sub

                ''' <summary>
                ''' 初期化
                ''' </summary>
                Public Sub Init()
                    ' Holds the same values under the same XML names as Pile_pHT, so records of
                    ' the two types look alike in XML; they are distinct classes with no shared
                    ' base here, so neither can be assigned to the other.
                    Me.kx = 0.0
                    Me.ky = 0.0
                    Me.kz = 0.0
                    Me.kk1 = 0
                    Me.kl = 0.0
                    Me.kia = 0.0
                    Me.kiad = 0.0
                    Me.kd = 0.0
                    Me.kt1 = 0.0
                    Me.kjl = 0.0
                    Me.kk2 = 0
                    Me.kt2 = 0.0
                    ' Clearing kj drops the filler entries; the entry type here, Pile_fJTN, has
                    ' its own Init, unlike Pile_pJTN.
                    Me.kj.Clear()
                End Sub

                ''' <summary>
                ''' 充填材
                ''' </summary>
                <XmlRoot("充填材")> Public Class Pile_fJTN
                    ''' <summary>
                    ''' 上限位置
                    ''' </summary>
                    <XmlElement("上限位置")> Public kjjl As Double
                    ''' <summary>
                    ''' 有無
                    ''' </summary>
                    <XmlElement("有無")> Public kjpa As Integer

                    ''' <summary>
                    ''' コンストラクタ
                    ''' </summary>
                    Public Sub New()
                        ' Unlike Pile_pJTN, this filler class routes its constructor through a
                        ' public Init.
                        Me.Init()
                    End Sub

                    ''' <summary>
                    ''' 初期化
                    ''' </summary>
                    Public Sub Init()
                        ' The reset values match the Pile_pJTN constructor: kjjl 0.0 and kjpa 0.
                        Me.kjjl = 0.0
                        Me.kjpa = 0
                    End Sub
                End Class
            End Class
        End Class

        ''' <summary>
        ''' 杭自由配置補強
        ''' </summary>
        <XmlRoot("杭自由配置補強")> Public Class Pile_F_PR
            ''' <summary>
            ''' 杭要素
            ''' </summary>
            <XmlElement("杭要素")> Public kfpe As New List(Of Pile_F_PRE)


            ''' <summary>
            ''' コンストラクタ
            ''' </summary>
            Public Sub New()
                ' Starts with an empty kfpe list.
                Me.Init()
            End Sub

            ''' <summary>
            ''' 初期化
            ''' </summary>
            Public Sub Init()
                ' kfpe is written as repeated 杭要素 elements, the same element name Pile_F_P uses
                ' for its records, though the record types differ.
                Me.kfpe.Clear()
            End Sub

            ''' <summary>
            ''' 杭配置補強要素
            ''' </summary>
            <XmlRoot("杭要素")> Public Class Pile_F_PRE
                ''' <summary>
                ''' 補強補修方法
                ''' </summary>
                <XmlElement("補強補修方法")> Public krm As Integer
                ''' <summary>
                ''' 位置上限
                ''' </summary>
                <XmlElement("位置上限")> Public klu As Double
                ''' <summary>
                ''' 位置下限
                ''' </summary>
                <XmlElement("位置下限")> Public kll As Double
                ''' <summary>
                ''' コンクリート厚
                ''' </summary>
                <XmlElement("コンクリート厚")> Public kct As Double
                ''' <summary>
                ''' 鋼板径
                ''' </summary>
                <XmlElement("鋼板径")> Public ksd As Double
                ''' <summary>
                ''' 鋼板厚
                ''' </summary>
                <XmlElement("鋼板厚")> Public kst As Double
                ''' <summary>
                ''' 鋼材種類
                ''' </summary>
                <XmlElement("鋼材種類")> Public ksk As Integer
                ''' <summary>
                ''' スリット数-上部
                ''' </summary>
                <XmlElement("スリット数-上部")> Public ksnu As Integer
                ''' <summary>
                ''' スリット数-下部
                ''' </summary>
                <XmlElement("スリット数-下部")> Public ksnl As Integer
                ''' <summary>
                ''' スリット長-上部
                ''' </summary>
                <XmlElement("スリット長-上部")> Public kslu As Double
                ''' <summary>
                ''' スリット長-下部
                ''' </summary>
                <XmlElement("スリット長-下部")> Public ksll As Double
                ''' <summary>
                ''' スリット幅-上部
                ''' </summary>
                <XmlElement("スリット幅-上部")> Public kswu As Double
                ''' <summary>
                ''' スリット幅-下部
                ''' </summary>
                <XmlElement("スリット幅-下部")> Public kswl As Double

                ''' <summary>
                ''' コンストラクタ
                ''' </summary>
                Public Sub New()
                    ' Construct-through-Init, so each record starts with every value at zero.
                    Me.Init()
                End Sub

                ''' <summary>
                ''' 初期化
                ''' </summary>
                Public Sub Init()
                    ' Carries the same values as Pile_prHT under shorter field names but the same
                    ' XML names. krm and ksk are integer codes, and the slit fields again come in
                    ' upper and lower pairs.
                    Me.krm = 0
                    Me.klu = 0.0
                    Me.kll = 0.0
                    Me.kct = 0.0
                    Me.ksd = 0.0
                    Me.kst = 0.0
                    Me.ksk = 0
                    Me.ksnu = 0
                    Me.ksnl = 0
                    Me.kslu = 0.0
                    Me.ksll = 0.0
                    Me.kswu = 0.0
                    Me.kswl = 0.0
                End Sub

            End Class

        End Class

    End Class

    ''' <summary>
    ''' 属性情報
    ''' </summary>
    <XmlRoot("属性情報")> Public Class Zokusei
        ''' <summary>
        ''' プロジェクト
        ''' </summary>
        <XmlElement("プロジェクト")> Public zp As Zokusei_P
        ''' <summary>
        ''' 地理
        ''' </summary>
        <XmlElement("地理")> Public zs As Zokusei_S
        ''' <summary>
        ''' 施設
        ''' </summary>
        <XmlElement("施設")> Public zb As Zokusei_B
        ''' <summary>
        ''' 施設区分
        ''' </summary>
        <XmlElement("施設区分")> Public zbs As List(Of Zokusei_BS)

        ''' <summary>
        ''' 属性情報クラス
        ''' </summary>
        Public Sub New()
            ' zp, zs and zb reset themselves in their own constructors. zbs has no initializer
            ' where it is declared, so the assignment below is what keeps it from being Nothing.
            Me.zp = New Zokusei_P
            Me.zs = New Zokusei_S
            Me.zb = New Zokusei_B
            ' zbs starts empty; as an XmlElement list, each Zokusei_BS entry is written as a
            ' repeated 施設区分 element.
            Me.zbs = New List(Of Zokusei_BS)
        End Sub

        ''' <summary>
        ''' 属性情報の初期化
        ''' </summary>
        Public Sub Init()
            ' Resets the three single sections in place.
            Me.zp.Init()
            Me.zs.Init()
            Me.zb.Init()
            ' Clears zbs without resetting its entries; this call depends on the constructor
            ' having created the list, since zbs has no initializer of its own.
            Me.zbs.Clear()
        End Sub

        ''' <summary>
        ''' プロジェクト情報
        ''' </summary>
        <XmlRoot("プロジェクト")> Public Class Zokusei_P
            ''' <summary>
            ''' プロジェクト名
            ''' </summary>
            <XmlElement("プロジェクト名")> Public name As String
            ''' <summary>
            ''' プロジェクト情報
            ''' </summary>
            <XmlElement("プロジェクト情報")> Public zpc As New List(Of Zokusei_C)

            ''' <summary>
            ''' コンストラクタ
            ''' </summary>
            Public Sub New()
                ' A new section has an empty name and no categories.
                Me.Init()
            End Sub

            ''' <summary>
            ''' 初期化
            ''' </summary>
            Public Sub Init()
                ' zpc is an XmlElement list of Zokusei_C, each written as its own プロジェクト情報
                ' element. Each Zokusei_C in turn holds a name and repeated 属性要素 name-and-value
                ' pairs, so the tree runs section, then category, then pairs.
                Me.name = ""
                Me.zpc.Clear()
            End Sub
        End Class

        ''' <summary>
        ''' 地理情報
        ''' </summary>
        <XmlRoot("地理")> Public Class Zokusei_S
            ''' <summary>
            ''' 地理名
            ''' </summary>
            <XmlElement("地理名")> Public name As String
            ''' <summary>
            ''' 地理情報
            ''' </summary>
            <XmlElement("地理情報")> Public zsc As New List(Of Zokusei_C)

            ''' <summary>
            ''' コンストラクタ
            ''' </summary>
            Public Sub New()
                ' Same pattern as the project section.
                Me.Init()
            End Sub

            ''' <summary>
            ''' 初期化
            ''' </summary>
            Public Sub Init()
                ' zsc uses the same Zokusei_C shape under the element name 地理情報.
                Me.name = ""
                Me.zsc.Clear()
            End Sub
        End Class

        ''' <summary>
        ''' 施設情報
        ''' </summary>
        <XmlRoot("施設")> Public Class Zokusei_B
            ''' <summary>
            ''' 施設名
            ''' </summary>
            <XmlElement("施設名")> Public name As String
            ''' <summary>
            ''' 施設情報
            ''' </summary>
            <XmlElement("施設情報")> Public zbc As New List(Of Zokusei_C)

            ''' <summary>
            ''' コンストラクタ
            ''' </summary>
            Public Sub New()
                ' Same construct-through-Init pattern.
                Me.Init()
            End Sub

            ''' <summary>
            ''' 初期化
            ''' </summary>
            Public Sub Init()
                ' zbc holds Zokusei_C entries written as 施設情報 elements.
                Me.name = ""
                Me.zbc.Clear()
            End Sub
        End Class

        ''' <summary>
        ''' 施設区分
        ''' </summary>
        <XmlRoot("施設区分")> Public Class Zokusei_BS
            ''' <summary>
            ''' 施設区分名
            ''' </summary>
            <XmlElement("施設区分名")> Public name As String
            ''' <summary>
            ''' 施設区分情報
            ''' </summary>
            <XmlElement("施設区分情報")> Public zbsc As New List(Of Zokusei_C)
            ''' <summary>
            ''' 構造
            ''' </summary>
            <XmlElement("構造")> Public zbep As New List(Of Zokusei_BEP)

            ''' <summary>
            ''' コンストラクタ
            ''' </summary>
            Public Sub New()
                ' A new 施設区分 entry has an empty name, no categories and no 構造 entries.
                Me.Init()
            End Sub

            ''' <summary>
            ''' 初期化
            ''' </summary>
            Public Sub Init()
                ' Besides its own categories in zbsc, each entry nests a list of 構造 entries, each
                ' with its own name and categories, so attributes can sit at two levels under one
                ' 施設区分.
                Me.name = ""
                Me.zbsc.Clear()
                Me.zbep.Clear()
            End Sub

            ''' <summary>
            ''' 構造
            ''' </summary>
            <XmlRoot("構造")> Public Class Zokusei_BEP
                ''' <summary>
                ''' 構造名
                ''' </summary>
                <XmlElement("構造名")> Public name As String
                ''' <summary>
                ''' 構造情報
                ''' </summary>
                <XmlElement("構造情報")> Public zbepc As New List(Of Zokusei_C)

                ''' <summary>
                ''' コンストラクタ
                ''' </summary>
                Public Sub New()
                    ' A new 構造 entry starts with an empty name and no categories.
                    Me.Init()
                End Sub

                ''' <summary>
                ''' 初期化
                ''' </summary>
                Public Sub Init()
                    ' zbepc reuses Zokusei_C, written as 構造情報 elements.
                    Me.name = ""
                    Me.zbepc.Clear()
                End Sub
            End Class

        End Class

        ''' <summary>
        ''' 属性の種別
        ''' </summary>
        <XmlRoot("属性種別")> Public Class Zokusei_C
            ''' <summary>
            ''' 属性種別
            ''' </summary>
            <XmlElement("属性種別名")> Public name As String
            ''' <summary>
            ''' 属性値
            ''' </summary>
            <XmlElement("属性要素")> Public zci As New List(Of Zokusei_CE)

            ''' <summary>
            ''' コンストラクタ
            ''' </summary>
            Public Sub New()
                ' Construct-through-Init, so every new category has an empty name and no pairs.
                Me.Init()
            End Sub

            ''' <summary>
            ''' 初期化
            ''' </summary>
            Public Sub Init()
                ' zci holds the pairs as repeated 属性要素 elements. Zokusei_C is the element type of
                ' all five category lists (zpc, zsc, zbc, zbsc and zbepc), so a change to this
                ' class changes the XML under all of them.
                Me.name = ""
                Me.zci.Clear()
            End Sub
        End Class

        ''' <summary>
        ''' 属性値
        ''' </summary>
        <XmlRoot("属性要素")> Public Class Zokusei_CE
            ''' <summary>
            ''' 属性名称
            ''' </summary>
            <XmlElement("属性名称")> Public name As String
            ''' <summary>
            ''' 属性値
            ''' </summary>
            <XmlElement("属性値")> Public info As String

            ''' <summary>
            ''' コンストラクタ
            ''' </summary>
            Public Sub New()
                ' Both strings start empty through Init.
                Me.Init()
            End Sub

            ''' <summary>
            ''' 初期化
            ''' </summary>
            Public Sub Init()
                ' name and info are plain strings, and no type or format is enforced on the value,
                ' so numeric and textual attribute values are both stored as text.
                Me.name = ""
                Me.info = ""
            End Sub
        End Class

    End Class

End Class
