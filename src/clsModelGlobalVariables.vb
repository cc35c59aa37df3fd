''' <summary>
''' Keeps the program's shape data in one shared module field, modelData, plus a flag for options
''' taken from old-format files, and defines the XML-serializable object tree that modelData holds.
''' The root 三次元形状 owns two Integer settings, one 陸閘形状情報 with four fixed parts, and an array of
''' 任意ブロック entries, each owning its own array of X/Y 構成点. Every class pairs private fields with
''' pass-through properties and fills defaults in its constructor, so a freshly built root is a
''' complete tree. XmlSerializer runs that constructor before setting members, so those defaults
''' stay in place for any element a file lacks.
''' </summary>
Module ModelGlobalVariables
    ''' <summary>
    ''' One shared instance for the whole program, created with the module; assigning a new 三次元形状
    ''' here, for example after loading a file, changes what every reader of modelData sees, while
    ''' editing its members changes the shared tree in place.
    ''' </summary>
    Public modelData As New 三次元形状   ''断面情報
    ''' <summary>
    ''' Defaults to False until some code assigns it.
    ''' </summary>
    Public OldVerDataFlag As Boolean   ''旧型式ファイル読込み時のオプション値格納フラグ
End Module

''' <summary>
''' XmlRoot with an empty namespace writes the root element with no namespace, and IsNullable False
''' keeps the serializer from writing a nil root; Serializable lets other .NET serializers handle
''' the tree only because every nested class below carries the same attribute, and
''' DesignerCategory("code") keeps the designer from opening the class.
''' </summary>
<Serializable(), System.ComponentModel.DesignerCategory("code"), System.Xml.Serialization.XmlType(AnonymousType:=True), System.Xml.Serialization.XmlRoot([Namespace]:="", IsNullable:=False)> _
Public Class 三次元形状
    Inherits Object

    ''' <summary>
    ''' Integer with default 0; no range is checked here or in the property, so any value read from
    ''' a file or assigned by code is kept as is and callers must handle unknown values themselves.
    ''' </summary>
    Private 形状設定方法Field As Integer

    ''' <summary>
    ''' Same rules as 形状設定方法: default 0 and no range check.
    ''' </summary>
    Private 形状入力方法Field As Integer

    ''' <summary>
    ''' Filled by the constructor, but the public setter accepts Nothing and deserialization can
    ''' replace it, so code elsewhere cannot rely on the constructor's instance alone.
    ''' </summary>
    Private 陸閘形状情報Field As 三次元形状陸閘形状情報

    ''' <summary>
    ''' Holds the 任意ブロック entries in order; arrays are fixed-size, so adding a block means building a
    ''' longer array and assigning it through the property.
    ''' </summary>
    Private 任意ブロック形状情報Field() As 三次元形状任意ブロック

    ''' <summary>
    ''' Plain pass-through: the getter and setter add no checks or conversions, and the same holds
    ''' for every property in this file.
    ''' </summary>
    Public Property 形状設定方法() As Integer
        Get
            Return Me.形状設定方法Field
        End Get
        Set(value As Integer)
            Me.形状設定方法Field = value
        End Set
    End Property

    Public Property 形状入力方法() As Integer
        Get
            Return Me.形状入力方法Field
        End Get
        Set(value As Integer)
            Me.形状入力方法Field = value
        End Set
    End Property

    Public Property 陸閘形状情報() As 三次元形状陸閘形状情報
        Get
            Return Me.陸閘形状情報Field
        End Get
        Set(value As 三次元形状陸閘形状情報)
            Me.陸閘形状情報Field = value
        End Set
    End Property

    ''' <summary>
    ''' Written as one wrapper element named after the property, holding one 任意ブロック element per
    ''' entry; with IsNullable False, Nothing entries are left out rather than written as nil, so
    ''' saving and reloading an array that contains Nothing shortens it.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("任意ブロック", IsNullable:=False)> _
    Public Property 任意ブロック形状情報() As 三次元形状任意ブロック()
        Get
            Return Me.任意ブロック形状情報Field
        End Get
        Set(value As 三次元形状任意ブロック())
            Me.任意ブロック形状情報Field = value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        ' These same values remain for any member missing from a loaded XML file, since
        ' XmlSerializer builds the object with this constructor and then sets only the members it
        ' finds.
        Me.形状設定方法Field = 0
        Me.形状入力方法Field = 0
        Me.陸閘形状情報Field = New 三次元形状陸閘形状情報
        ' An upper bound of -1 yields a length-0 array rather than Nothing, so a new model can be
        ' looped over or checked with Length without a Nothing test.
        Me.任意ブロック形状情報Field = New 三次元形状任意ブロック(-1) {}
    End Sub

End Class

''' <summary>
''' Keeps the four parts as separate named fields rather than an array, so each part is reached
''' through its own property and keeps its own type, even where two layouts match.
''' </summary>
<Serializable(), System.ComponentModel.DesignerCategory("code"), System.Xml.Serialization.XmlType(AnonymousType:=True)> _
Public Class 三次元形状陸閘形状情報
    Inherits Object

    Private 戸当り右Field As 三次元形状陸閘形状情報戸当り右

    Private 戸当り左Field As 三次元形状陸閘形状情報戸当り左

    Private 底版開口部Field As 三次元形状陸閘形状情報底版開口部

    Private 底版格納部Field As 三次元形状陸閘形状情報底版格納部

    Public Property 戸当り右() As 三次元形状陸閘形状情報戸当り右
        Get
            Return Me.戸当り右Field
        End Get
        Set(value As 三次元形状陸閘形状情報戸当り右)
            Me.戸当り右Field = value
        End Set
    End Property

    Public Property 戸当り左() As 三次元形状陸閘形状情報戸当り左
        Get
            Return Me.戸当り左Field
        End Get
        Set(value As 三次元形状陸閘形状情報戸当り左)
            Me.戸当り左Field = value
        End Set
    End Property

    Public Property 底版開口部() As 三次元形状陸閘形状情報底版開口部
        Get
            Return Me.底版開口部Field
        End Get
        Set(value As 三次元形状陸閘形状情報底版開口部)
            Me.底版開口部Field = value
        End Set
    End Property

    Public Property 底版格納部() As 三次元形状陸閘形状情報底版格納部
        Get
            Return Me.底版格納部Field
        End Get
        Set(value As 三次元形状陸閘形状情報底版格納部)
            Me.底版格納部Field = value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        ' Creates all four parts up front, each filling its own name, colour and unit weights, so
        ' a newly constructed group has no Nothing part.
        Me.戸当り右Field = New 三次元形状陸閘形状情報戸当り右
        Me.戸当り左Field = New 三次元形状陸閘形状情報戸当り左
        Me.底版開口部Field = New 三次元形状陸閘形状情報底版開口部
        Me.底版格納部Field = New 三次元形状陸閘形状情報底版格納部
    End Sub

End Class

''' <summary>
''' Part with 天端幅, 下端幅, 高さ and 延長 sizes; its layout matches 戸当り左 except that the left part adds
''' 同一設定.
''' </summary>
<Serializable(), System.ComponentModel.DesignerCategory("code"), System.Xml.Serialization.XmlType(AnonymousType:=True)> _
Public Class 三次元形状陸閘形状情報戸当り右
    Inherits Object

    Private 名称Field As String

    Private 単位体積重量_飽和Field As Double

    Private 単位体積重量_湿潤Field As Double

    Private 単位体積重量_水中Field As Double

    Private ブロック配置基準_XField As Double

    Private ブロック配置基準_YField As Double

    Private ブロック配置基準_ZField As Double

    Private 色設定Field As String

    Private 形状設定_天端幅Field As Double

    Private 形状設定_下端幅Field As Double

    Private 形状設定_高さField As Double

    Private 形状設定_延長Field As Double

    Public Property 名称() As String
        Get
            Return Me.名称Field
        End Get
        Set(value As String)
            Me.名称Field = value
        End Set
    End Property

    Public Property 単位体積重量_飽和() As Double
        Get
            Return Me.単位体積重量_飽和Field
        End Get
        Set(value As Double)
            Me.単位体積重量_飽和Field = value
        End Set
    End Property

    Public Property 単位体積重量_湿潤() As Double
        Get
            Return Me.単位体積重量_湿潤Field
        End Get
        Set(value As Double)
            Me.単位体積重量_湿潤Field = value
        End Set
    End Property

    Public Property 単位体積重量_水中() As Double
        Get
            Return Me.単位体積重量_水中Field
        End Get
        Set(value As Double)
            Me.単位体積重量_水中Field = value
        End Set
    End Property

    Public Property ブロック配置基準_X() As Double
        Get
            Return Me.ブロック配置基準_XField
        End Get
        Set(value As Double)
            Me.ブロック配置基準_XField = value
        End Set
    End Property

    Public Property ブロック配置基準_Y() As Double
        Get
            Return Me.ブロック配置基準_YField
        End Get
        Set(value As Double)
            Me.ブロック配置基準_YField = value
        End Set
    End Property

    Public Property ブロック配置基準_Z() As Double
        Get
            Return Me.ブロック配置基準_ZField
        End Get
        Set(value As Double)
            Me.ブロック配置基準_ZField = value
        End Set
    End Property

    Public Property 色設定() As String
        Get
            Return Me.色設定Field
        End Get
        Set(value As String)
            Me.色設定Field = value
        End Set
    End Property

    Public Property 形状設定_天端幅() As Double
        Get
            Return Me.形状設定_天端幅Field
        End Get
        Set(value As Double)
            Me.形状設定_天端幅Field = value
        End Set
    End Property

    Public Property 形状設定_下端幅() As Double
        Get
            Return Me.形状設定_下端幅Field
        End Get
        Set(value As Double)
            Me.形状設定_下端幅Field = value
        End Set
    End Property

    Public Property 形状設定_高さ() As Double
        Get
            Return Me.形状設定_高さField
        End Get
        Set(value As Double)
            Me.形状設定_高さField = value
        End Set
    End Property

    Public Property 形状設定_延長() As Double
        Get
            Return Me.形状設定_延長Field
        End Get
        Set(value As Double)
            Me.形状設定_延長Field = value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        ' The default name is a fixed string matching the part, so a new part is already named
        ' without further input.
        Me.名称Field = "戸当り右"
        ' Unit weights are read from Hensu.TJ once, here; being Double values they are copied, so
        ' later changes to Hensu.TJ reach only parts built afterwards, and an object loaded from
        ' XML keeps these only for weights the file omits.
        Me.単位体積重量_飽和Field = Hensu.TJ.TCH
        Me.単位体積重量_湿潤Field = Hensu.TJ.TCS
        Me.単位体積重量_水中Field = Hensu.TJ.TCW
        Me.ブロック配置基準_XField = 0.0R
        Me.ブロック配置基準_YField = 0.0R
        Me.ブロック配置基準_ZField = 0.0R
        ' Colour is stored as text and not parsed in this class; all four 陸閘 parts start with this
        ' same string.
        Me.色設定Field = "#FFD700"
        ' All shape sizes start at 0, so a new part has no extent until they are set.
        Me.形状設定_天端幅Field = 0.0R
        Me.形状設定_下端幅Field = 0.0R
        Me.形状設定_高さField = 0.0R
        Me.形状設定_延長Field = 0.0R
    End Sub

End Class

''' <summary>
''' Counterpart of 戸当り右 with the same members and defaults plus the Boolean 同一設定.
''' </summary>
<Serializable(), System.ComponentModel.DesignerCategory("code"), System.Xml.Serialization.XmlType(AnonymousType:=True)> _
Public Class 三次元形状陸閘形状情報戸当り左
    Inherits Object

    Private 名称Field As String

    Private 単位体積重量_飽和Field As Double

    Private 単位体積重量_湿潤Field As Double

    Private 単位体積重量_水中Field As Double

    Private ブロック配置基準_XField As Double

    Private ブロック配置基準_YField As Double

    Private ブロック配置基準_ZField As Double

    Private 色設定Field As String

    Private 形状設定_天端幅Field As Double

    Private 形状設定_下端幅Field As Double

    Private 形状設定_高さField As Double

    Private 形状設定_延長Field As Double

    ''' <summary>
    ''' Of the four parts only this one has this flag; it starts False and no member of this class
    ''' acts on it.
    ''' </summary>
    Private 同一設定Field As Boolean

    Public Property 名称() As String
        Get
            Return Me.名称Field
        End Get
        Set(value As String)
            Me.名称Field = value
        End Set
    End Property

    Public Property 単位体積重量_飽和() As Double
        Get
            Return Me.単位体積重量_飽和Field
        End Get
        Set(value As Double)
            Me.単位体積重量_飽和Field = value
        End Set
    End Property

    Public Property 単位体積重量_湿潤() As Double
        Get
            Return Me.単位体積重量_湿潤Field
        End Get
        Set(value As Double)
            Me.単位体積重量_湿潤Field = value
        End Set
    End Property

    Public Property 単位体積重量_水中() As Double
        Get
            Return Me.単位体積重量_水中Field
        End Get
        Set(value As Double)
            Me.単位体積重量_水中Field = value
        End Set
    End Property

    Public Property ブロック配置基準_X() As Double
        Get
            Return Me.ブロック配置基準_XField
        End Get
        Set(value As Double)
            Me.ブロック配置基準_XField = value
        End Set
    End Property

    Public Property ブロック配置基準_Y() As Double
        Get
            Return Me.ブロック配置基準_YField
        End Get
        Set(value As Double)
            Me.ブロック配置基準_YField = value
        End Set
    End Property

    Public Property ブロック配置基準_Z() As Double
        Get
            Return Me.ブロック配置基準_ZField
        End Get
        Set(value As Double)
            Me.ブロック配置基準_ZField = value
        End Set
    End Property

    Public Property 色設定() As String
        Get
            Return Me.色設定Field
        End Get
        Set(value As String)
            Me.色設定Field = value
        End Set
    End Property

    Public Property 形状設定_天端幅() As Double
        Get
            Return Me.形状設定_天端幅Field
        End Get
        Set(value As Double)
            Me.形状設定_天端幅Field = value
        End Set
    End Property

    Public Property 形状設定_下端幅() As Double
        Get
            Return Me.形状設定_下端幅Field
        End Get
        Set(value As Double)
            Me.形状設定_下端幅Field = value
        End Set
    End Property

    Public Property 形状設定_高さ() As Double
        Get
            Return Me.形状設定_高さField
        End Get
        Set(value As Double)
            Me.形状設定_高さField = value
        End Set
    End Property

    Public Property 形状設定_延長() As Double
        Get
            Return Me.形状設定_延長Field
        End Get
        Set(value As Double)
            Me.形状設定_延長Field = value
        End Set
    End Property

    Public Property 同一設定() As Boolean
        Get
            Return Me.同一設定Field
        End Get
        Set(value As Boolean)
            Me.同一設定Field = value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        Me.名称Field = "戸当り左"
        ' Same source as in 戸当り右, so both sides get equal weights when built together by
        ' 三次元形状陸閘形状情報's constructor.
        Me.単位体積重量_飽和Field = Hensu.TJ.TCH
        Me.単位体積重量_湿潤Field = Hensu.TJ.TCS
        Me.単位体積重量_水中Field = Hensu.TJ.TCW
        Me.ブロック配置基準_XField = 0.0R
        Me.ブロック配置基準_YField = 0.0R
        Me.ブロック配置基準_ZField = 0.0R
        Me.色設定Field = "#FFD700"
        Me.形状設定_天端幅Field = 0.0R
        Me.形状設定_下端幅Field = 0.0R
        Me.形状設定_高さField = 0.0R
        Me.形状設定_延長Field = 0.0R
        Me.同一設定Field = False
    End Sub

End Class

''' <summary>
''' Part sized by a single 幅 instead of 天端幅 and 下端幅, and it also stores 計算値_純径間長.
''' </summary>
<Serializable(), System.ComponentModel.DesignerCategory("code"), System.Xml.Serialization.XmlType(AnonymousType:=True)> _
Public Class 三次元形状陸閘形状情報底版開口部
    Inherits Object

    Private 名称Field As String

    Private 単位体積重量_飽和Field As Double

    Private 単位体積重量_湿潤Field As Double

    Private 単位体積重量_水中Field As Double

    Private ブロック配置基準_XField As Double

    Private ブロック配置基準_YField As Double

    Private ブロック配置基準_ZField As Double

    Private 色設定Field As String

    Private 形状設定_幅Field As Double

    Private 形状設定_高さField As Double

    Private 形状設定_延長Field As Double

    ''' <summary>
    ''' Stored value only: nothing in this class derives it from 幅 or any other member, so it stays
    ''' 0 until set from outside and is saved and loaded like any input.
    ''' </summary>
    Private 計算値_純径間長Field As Double

    Public Property 名称() As String
        Get
            Return Me.名称Field
        End Get
        Set(value As String)
            Me.名称Field = value
        End Set
    End Property

    Public Property 単位体積重量_飽和() As Double
        Get
            Return Me.単位体積重量_飽和Field
        End Get
        Set(value As Double)
            Me.単位体積重量_飽和Field = value
        End Set
    End Property

    Public Property 単位体積重量_湿潤() As Double
        Get
            Return Me.単位体積重量_湿潤Field
        End Get
        Set(value As Double)
            Me.単位体積重量_湿潤Field = value
        End Set
    End Property

    Public Property 単位体積重量_水中() As Double
        Get
            Return Me.単位体積重量_水中Field
        End Get
        Set(value As Double)
            Me.単位体積重量_水中Field = value
        End Set
    End Property

    Public Property ブロック配置基準_X() As Double
        Get
            Return Me.ブロック配置基準_XField
        End Get
        Set(value As Double)
            Me.ブロック配置基準_XField = value
        End Set
    End Property

    Public Property ブロック配置基準_Y() As Double
        Get
            Return Me.ブロック配置基準_YField
        End Get
        Set(value As Double)
            Me.ブロック配置基準_YField = value
        End Set
    End Property

    Public Property ブロック配置基準_Z() As Double
        Get
            Return Me.ブロック配置基準_ZField
        End Get
        Set(value As Double)
            Me.ブロック配置基準_ZField = value
        End Set
    End Property

    Public Property 色設定() As String
        Get
            Return Me.色設定Field
        End Get
        Set(value As String)
            Me.色設定Field = value
        End Set
    End Property

    Public Property 形状設定_幅() As Double
        Get
            Return Me.形状設定_幅Field
        End Get
        Set(value As Double)
            Me.形状設定_幅Field = value
        End Set
    End Property

    Public Property 形状設定_高さ() As Double
        Get
            Return Me.形状設定_高さField
        End Get
        Set(value As Double)
            Me.形状設定_高さField = value
        End Set
    End Property

    Public Property 形状設定_延長() As Double
        Get
            Return Me.形状設定_延長Field
        End Get
        Set(value As Double)
            Me.形状設定_延長Field = value
        End Set
    End Property

    Public Property 計算値_純径間長() As Double
        Get
            Return Me.計算値_純径間長Field
        End Get
        Set(value As Double)
            Me.計算値_純径間長Field = value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        Me.名称Field = "底版開口部"
        Me.単位体積重量_飽和Field = Hensu.TJ.TCH
        Me.単位体積重量_湿潤Field = Hensu.TJ.TCS
        Me.単位体積重量_水中Field = Hensu.TJ.TCW
        Me.ブロック配置基準_XField = 0.0R
        Me.ブロック配置基準_YField = 0.0R
        Me.ブロック配置基準_ZField = 0.0R
        Me.色設定Field = "#FFD700"
        Me.形状設定_幅Field = 0.0R
        Me.形状設定_高さField = 0.0R
        Me.形状設定_延長Field = 0.0R
        Me.計算値_純径間長Field = 0.0R
    End Sub

End Class

''' <summary>
''' Same members and defaults as 底版開口部 except that it has no 計算値_純径間長.
''' </summary>
<Serializable(), System.ComponentModel.DesignerCategory("code"), System.Xml.Serialization.XmlType(AnonymousType:=True)> _
Public Class 三次元形状陸閘形状情報底版格納部
    Inherits Object

    Private 名称Field As String

    Private 単位体積重量_飽和Field As Double

    Private 単位体積重量_湿潤Field As Double

    Private 単位体積重量_水中Field As Double

    Private ブロック配置基準_XField As Double

    Private ブロック配置基準_YField As Double

    Private ブロック配置基準_ZField As Double

    Private 色設定Field As String

    Private 形状設定_幅Field As Double

    Private 形状設定_高さField As Double

    Private 形状設定_延長Field As Double

    Public Property 名称() As String
        Get
            Return Me.名称Field
        End Get
        Set(value As String)
            Me.名称Field = value
        End Set
    End Property

    Public Property 単位体積重量_飽和() As Double
        Get
            Return Me.単位体積重量_飽和Field
        End Get
        Set(value As Double)
            Me.単位体積重量_飽和Field = value
        End Set
    End Property

    Public Property 単位体積重量_湿潤() As Double
        Get
            Return Me.単位体積重量_湿潤Field
        End Get
        Set(value As Double)
            Me.単位体積重量_湿潤Field = value
        End Set
    End Property

    Public Property 単位体積重量_水中() As Double
        Get
            Return Me.単位体積重量_水中Field
        End Get
        Set(value As Double)
            Me.単位体積重量_水中Field = value
        End Set
    End Property

    Public Property ブロック配置基準_X() As Double
        Get
            Return Me.ブロック配置基準_XField
        End Get
        Set(value As Double)
            Me.ブロック配置基準_XField = value
        End Set
    End Property

    Public Property ブロック配置基準_Y() As Double
        Get
            Return Me.ブロック配置基準_YField
        End Get
        Set(value As Double)
            Me.ブロック配置基準_YField = value
        End Set
    End Property

    Public Property ブロック配置基準_Z() As Double
        Get
            Return Me.ブロック配置基準_ZField
        End Get
        Set(value As Double)
            Me.ブロック配置基準_ZField = value
        End Set
    End Property

    Public Property 色設定() As String
        Get
            Return Me.色設定Field
        End Get
        Set(value As String)
            Me.色設定Field = value
        End Set
    End Property

    Public Property 形状設定_幅() As Double
        Get
            Return Me.形状設定_幅Field
        End Get
        Set(value As Double)
            Me.形状設定_幅Field = value
        End Set
    End Property

    Public Property 形状設定_高さ() As Double
        Get
            Return Me.形状設定_高さField
        End Get
        Set(value As Double)
            Me.形状設定_高さField = value
        End Set
    End Property

    Public Property 形状設定_延長() As Double
        Get
            Return Me.形状設定_延長Field
        End Get
        Set(value As Double)
            Me.形状設定_延長Field = value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        Me.名称Field = "底版格納部"
        Me.単位体積重量_飽和Field = Hensu.TJ.TCH
        Me.単位体積重量_湿潤Field = Hensu.TJ.TCS
        Me.単位体積重量_水中Field = Hensu.TJ.TCW
        Me.ブロック配置基準_XField = 0.0R
        Me.ブロック配置基準_YField = 0.0R
        Me.ブロック配置基準_ZField = 0.0R
        ' Starts with the same colour string as the other three parts, so the four share one
        ' colour until one is changed.
        Me.色設定Field = "#FFD700"
        Me.形状設定_幅Field = 0.0R
        Me.形状設定_高さField = 0.0R
        Me.形状設定_延長Field = 0.0R
    End Sub

End Class

''' <summary>
''' One entry of the root's block array; its outline is a list of 2-D points in 形状設定_構成点 with a
''' length in 形状設定_延長, unlike the 陸閘 parts, whose shape comes from fixed size fields.
''' </summary>
<Serializable(), System.ComponentModel.DesignerCategory("code"), System.Xml.Serialization.XmlType(AnonymousType:=True)> _
Public Class 三次元形状任意ブロック
    Inherits Object

    Private 名称Field As String

    ''' <summary>
    ''' Integer kind with default 0; no value range is enforced here.
    ''' </summary>
    Private ブロック種別Field As Integer

    Private 単位体積重量_飽和Field As Double

    Private 単位体積重量_湿潤Field As Double

    Private 単位体積重量_水中Field As Double

    Private ブロック配置基準_XField As Double

    Private ブロック配置基準_YField As Double

    Private ブロック配置基準_ZField As Double

    Private 色設定Field As String

    Private 形状設定_延長Field As Double

    ''' <summary>
    ''' Unlike the root's block array, this is not created by the constructor, so it is Nothing on a
    ''' new block.
    ''' </summary>
    Private 形状設定_構成点Field() As 三次元形状任意ブロック形状設定_構成点

    Public Property 名称() As String
        Get
            Return Me.名称Field
        End Get
        Set(value As String)
            Me.名称Field = value
        End Set
    End Property

    Public Property ブロック種別() As Integer
        Get
            Return Me.ブロック種別Field
        End Get
        Set(value As Integer)
            Me.ブロック種別Field = value
        End Set
    End Property

    Public Property 単位体積重量_飽和() As Double
        Get
            Return Me.単位体積重量_飽和Field
        End Get
        Set(value As Double)
            Me.単位体積重量_飽和Field = value
        End Set
    End Property

    Public Property 単位体積重量_湿潤() As Double
        Get
            Return Me.単位体積重量_湿潤Field
        End Get
        Set(value As Double)
            Me.単位体積重量_湿潤Field = value
        End Set
    End Property

    Public Property 単位体積重量_水中() As Double
        Get
            Return Me.単位体積重量_水中Field
        End Get
        Set(value As Double)
            Me.単位体積重量_水中Field = value
        End Set
    End Property

    Public Property ブロック配置基準_X() As Double
        Get
            Return Me.ブロック配置基準_XField
        End Get
        Set(value As Double)
            Me.ブロック配置基準_XField = value
        End Set
    End Property

    Public Property ブロック配置基準_Y() As Double
        Get
            Return Me.ブロック配置基準_YField
        End Get
        Set(value As Double)
            Me.ブロック配置基準_YField = value
        End Set
    End Property

    Public Property ブロック配置基準_Z() As Double
        Get
            Return Me.ブロック配置基準_ZField
        End Get
        Set(value As Double)
            Me.ブロック配置基準_ZField = value
        End Set
    End Property

    Public Property 色設定() As String
        Get
            Return Me.色設定Field
        End Get
        Set(value As String)
            Me.色設定Field = value
        End Set
    End Property

    Public Property 形状設定_延長() As Double
        Get
            Return Me.形状設定_延長Field
        End Get
        Set(value As Double)
            Me.形状設定_延長Field = value
        End Set
    End Property

    ''' <summary>
    ''' XmlElement on an array flattens it: each point is written as its own 形状設定_構成点 element
    ''' directly inside the block with no wrapper, and the points are read back in the same order,
    ''' so their order in the file is the order of the outline.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("形状設定_構成点")> _
    Public Property 形状設定_構成点() As 三次元形状任意ブロック形状設定_構成点()
        Get
            Return Me.形状設定_構成点Field
        End Get
        Set(value As 三次元形状任意ブロック形状設定_構成点())
            Me.形状設定_構成点Field = value
        End Set
    End Property

    ''' <summary>
    ''' Leaves 形状設定_構成点 untouched, so code reading a block's points must handle Nothing, for example
    ''' for a block built in code before any points are assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' Starts with an empty name, unlike the 陸閘 parts, which get fixed names.
        Me.名称Field = ""
        Me.ブロック種別Field = 0
        ' Weights come from the MC members of Hensu.TJ rather than the TC members used by the four
        ' 陸閘 parts, and are copied at construction in the same way.
        Me.単位体積重量_飽和Field = Hensu.TJ.MCH
        Me.単位体積重量_湿潤Field = Hensu.TJ.MCS
        Me.単位体積重量_水中Field = Hensu.TJ.MCW
        Me.ブロック配置基準_XField = 0.0R
        Me.ブロック配置基準_YField = 0.0R
        Me.ブロック配置基準_ZField = 0.0R
        ' The default colour text differs from the 陸閘 parts and is likewise kept unparsed.
        Me.色設定Field = "#C0C0C0"
        Me.形状設定_延長Field = 0.0R
    End Sub

End Class

''' <summary>
''' One outline point with X and Y only; the class has no Z member.
''' </summary>
<Serializable(), System.ComponentModel.DesignerCategory("code"), System.Xml.Serialization.XmlType(AnonymousType:=True)> _
Public Class 三次元形状任意ブロック形状設定_構成点
    Inherits Object

    Private xField As Double

    Private yField As Double

    Public Property X() As Double
        Get
            Return Me.xField
        End Get
        Set(value As Double)
            Me.xField = value
        End Set
    End Property

    Public Property Y() As Double
        Get
            Return Me.yField
        End Get
        Set(value As Double)
            Me.yField = value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        ' Both coordinates start at 0, so a point created without values sits at the origin.
        Me.xField = 0.0R
        Me.yField = 0.0R
    End Sub

End Class
