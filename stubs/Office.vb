' Stand-in for the Office core object model (Microsoft.Office.Core) that PowerPoint and Word share.
' Properties keep what is set; collections are 1-based lists that take an index or a name.
Namespace Microsoft.Office.Core

    Public Enum MsoTriState
        msoTrue = -1
        msoFalse = 0
        msoCTrue = 1
        msoTriStateMixed = -2
        msoTriStateToggle = -3
    End Enum

    Public Enum MsoShapeType
        msoAutoShape = 1
        msoGroup = 6
        msoPicture = 13
        msoPlaceholder = 14
        msoMedia = 16
        msoInkComment = 23
        msoSmartArt = 24
    End Enum

    Public Enum MsoFillType
        msoFillSolid = 1
        msoFillGradient = 3
        msoFillTextured = 4
        msoFillPicture = 6
    End Enum

    Public Enum MsoTextureType
        msoTextureTypeMixed = -2
        msoTexturePreset = 1
        msoTextureUserDefined = 2
    End Enum

    Public Enum MsoPresetTexture
        msoPresetTextureMixed = -2
    End Enum

    Public Enum MsoGradientStyle
        msoGradientHorizontal = 1
        msoGradientFromCorner = 5
    End Enum

    Public Enum MsoPresetGradientType
        msoGradientDaybreak = 4
    End Enum

    Public Enum MsoVerticalAnchor
        msoAnchorTop = 1
        msoAnchorMiddle = 3
    End Enum

    Public Enum MsoHorizontalAnchor
        msoAnchorNone = 1
        msoAnchorCenter = 2
    End Enum

    Public Enum MsoParagraphAlignment
        msoAlignLeft = 1
        msoAlignCenter = 2
    End Enum

    Public Enum MsoReflectionType
        msoReflectionTypeMixed = -2
        msoReflectionTypeNone = 0
        msoReflectionType5 = 5
    End Enum

    Public Enum MsoAutoShapeType
        msoShapeRectangle = 1
        msoShapeRoundedRectangle = 5
        msoShapeBlockArc = 20
        msoShapeCircularArrow = 60
        msoShapeOvalCallout = 107
        msoShapeLeftCircularArrow = 176
    End Enum

    Public Enum MsoOrientation
        msoOrientationHorizontal = 1
        msoOrientationVertical = 2
    End Enum

    Public Enum MsoBackgroundStyleIndex
        msoBackgroundStyleNotAPreset = 0
        msoBackgroundStyle6 = 6
        msoBackgroundStyle10 = 10
    End Enum

    Public Enum MsoBlackWhiteMode
        msoBlackWhiteWhite = 12
    End Enum

    Public Enum MsoThemeColorIndex
        msoThemeColorAccent2 = 6
        msoThemeColorAccent4 = 8
        msoThemeColorAccent6 = 10
        msoThemeColorText1 = 13
    End Enum

    Public Enum MsoColorType
        msoColorTypeRGB = 1
        msoColorTypeScheme = 2
    End Enum

    Public Enum MsoPresetTextEffect
        msoTextEffectMixed = -2
        msoTextEffect2 = 1
        msoTextEffect11 = 10
        msoTextEffect28 = 27
    End Enum

    Public Enum MsoPresetTextEffectShape
        msoTextEffectShapeChevronUp = 5
        msoTextEffectShapeWave2 = 21
    End Enum

    Public Enum MsoWarpFormat
        msoWarpFormat5 = 4
        msoWarpFormat18 = 17
    End Enum

    Public Enum MsoTextOrientation
        msoTextOrientationHorizontal = 1
        msoTextOrientationVerticalFarEast = 4
    End Enum

    Public Enum MsoBevelType
        msoBevelSlope = 15
    End Enum

    Public Enum MsoBulletType
        msoBulletNone = 0
        msoBulletNumbered = 2
    End Enum

    Public Enum MsoNumberedBulletStyle
        msoBulletArabicPeriod = 3
    End Enum

    Public Enum MsoLineDashStyle
        msoLineSolid = 1
        msoLineSysDot = 11
    End Enum

    Public Enum MsoLineStyle
        msoLineSingle = 1
    End Enum

    Public Enum MsoArrowheadStyle
        msoArrowheadNone = 1
    End Enum

    Public Enum MsoHyperlinkType
        msoHyperlinkRange = 0
        msoHyperlinkShape = 1
    End Enum

    Public Enum MsoPictureColorType
        msoPictureAutomatic = 1
        msoPictureGrayscale = 2
    End Enum

    Public Enum MsoShapeStyleIndex
        msoShapeStylePreset24 = 24
    End Enum

    Public Enum XlChartType
        xl3DColumnStacked100 = 56
        xlBarClustered = 57
        xlLineMarkers = 65
    End Enum

    ''' <summary>
    ''' A 1-based collection. An Integer index counts from 1; a String finds the item by its Name.
    ''' An item that is not there throws, as Office does.
    ''' </summary>
    Public Class OfficeCollection(Of T)
        Implements IEnumerable
        Public ReadOnly List As New List(Of T)

        Default Public Overridable ReadOnly Property Item(ByVal Index As Object) As T
            Get
                If TypeOf Index Is String Then
                    For Each x As Object In List
                        If String.Equals(x.Name, Index, StringComparison.OrdinalIgnoreCase) Then Return Item(List.IndexOf(x) + 1)
                    Next
                    ' A missing name or index throws ArgumentException here, where Office raises a
                    ' COM error, seen through interop as a COMException.
                    Throw New ArgumentException("The item " & Index & " was not found.")
                End If
                If Index < 1 OrElse Index > List.Count Then Throw New ArgumentException("Index out of range: " & Index)
                Dim found As Object = List(Index - 1)
                If TypeOf found Is OfficeItem Then DirectCast(found, OfficeItem).Parent = List
                Return found
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    ''' <summary>An item that Delete takes out of the collection it was last found in.</summary>
    Public Class OfficeItem
        Friend Parent As IList

        ''' <summary>
        ''' Parent is set only when an item is fetched through Item. Delete on an item reached only
        ''' by For Each, or never looked up, therefore meets Nothing, unlike Office, where any item
        ''' can delete itself.
        ''' </summary>
        Public Sub Delete()
            Parent.Remove(Me)
        End Sub
    End Class

    Public Class ColorFormat
        Public Property RGB As Integer
        Public Property ObjectThemeColor As MsoThemeColorIndex
        Public Property Type As MsoColorType
    End Class

    Public Class FillFormat
        Public Property Visible As MsoTriState
        Public Property Type As MsoFillType
        Public Property TextureType As MsoTextureType
        Public Property TextureTile As MsoTriState
        Public Property TextureVerticalScale As Single
        Public Property PresetTexture As MsoPresetTexture
        Public Property GradientStyle As MsoGradientStyle
        Public Property PresetGradientType As MsoPresetGradientType
        Public ReadOnly Property ForeColor As New ColorFormat
    End Class

    Public Class LineFormat
        Public Property Visible As MsoTriState
        Public Property BeginArrowheadStyle As MsoArrowheadStyle
        Public Property EndArrowheadStyle As MsoArrowheadStyle
        Public Property DashStyle As MsoLineDashStyle
        Public Property Style As MsoLineStyle
        Public Property Weight As Single
        Public ReadOnly Property ForeColor As New ColorFormat
    End Class

    Public Class ReflectionFormat
        Public Property Type As MsoReflectionType
        Public Property Offset As Single
        Public Property Blur As Single
        Public Property Size As Single
    End Class

    Public Class ShadowFormat
        Public Property Visible As MsoTriState
        Public Property Style As Integer
    End Class

    Public Class ThreeDFormat
        Public Property BevelTopType As MsoBevelType
    End Class

    Public Class TextEffectFormat
        Public Property PresetShape As MsoPresetTextEffectShape
    End Class

    Public Class PictureFormat
        Public Property Brightness As Single
        Public Property Contrast As Single
        Public Property ColorType As MsoPictureColorType
    End Class

    Public Class TextColumn2
        Public Property Number As Integer
        Public Property Spacing As Single
    End Class

    Public Class TextFrame2
        Public ReadOnly Property Column As New TextColumn2
        Public ReadOnly Property TextRange As New TextRange2
        Public Property WarpFormat As MsoWarpFormat
        Public Property WordArtFormat As MsoPresetTextEffect
    End Class

    Public Class Font2
        Public ReadOnly Property Fill As New FillFormat
        Public ReadOnly Property Reflection As New ReflectionFormat
        Public ReadOnly Property Shadow As New ShadowFormat
        Public Property Size As Single
    End Class

    Public Class BulletFormat2
        Public Property Visible As MsoTriState
        Public Property Type As MsoBulletType
        Public Property Style As MsoNumberedBulletStyle
    End Class

    Public Class ParagraphFormat2
        Public Property Alignment As MsoParagraphAlignment
        Public Property IndentLevel As Integer
        Public ReadOnly Property Bullet As New BulletFormat2
    End Class

    ''' <summary>Text with its font and paragraph format; Paragraphs(n) are kept as set.</summary>
    Public Class TextRange2
        Private ReadOnly ParagraphList As New List(Of TextRange2)
        Public Property Text As String = ""
        Public ReadOnly Property Font As New Font2
        Public ReadOnly Property ParagraphFormat As New ParagraphFormat2

        ''' <summary>
        ''' These paragraphs live apart from Text: setting Text neither creates nor changes them,
        ''' and an index past the end adds empty ones. In Office they are the paragraphs of the text
        ''' itself.
        ''' </summary>
        Public Function Paragraphs(ByVal Start As Integer) As TextRange2
            Do While ParagraphList.Count < Start
                ParagraphList.Add(New TextRange2)
            Loop
            Return ParagraphList(Start - 1)
        End Function
    End Class

    Public Class SmartArtLayout
        Public Property Name As String
        Public Property Category As String
    End Class

    Public Class SmartArtColor
        Public Property Description As String
    End Class

    Public Class SmartArtNode
        Public ReadOnly Property TextFrame2 As New TextFrame2
    End Class

    Public Class SmartArt
        Public ReadOnly Property Layout As New SmartArtLayout
        Public ReadOnly Property Color As New SmartArtColor
        Public ReadOnly Property QuickStyle As New SmartArtLayout
        Public ReadOnly Property Nodes As New OfficeCollection(Of SmartArtNode)
    End Class

    Public Class DocumentProperty
        Public Property Name As String
        Public Property Value As Object
    End Class

    ''' <summary>The built-in properties: one looked up by name exists, empty until it is set.</summary>
    Public Class DocumentProperties
        Inherits BuiltInCollection(Of DocumentProperty)
    End Class

    ''' <summary>
    ''' A collection of built-in items: one looked up by name exists, as the applications' built-in
    ''' command bars and document properties do.
    ''' </summary>
    Public Class BuiltInCollection(Of T As New)
        Inherits OfficeCollection(Of T)

        Default Public Overrides ReadOnly Property Item(ByVal Index As Object) As T
            Get
                ' Any name not yet present is added under that name, so a lookup by name never
                ' fails. In Office an unknown command bar or built-in property name raises an
                ' error.
                If TypeOf Index Is String AndAlso Not List.Exists(Function(x) String.Equals(CObj(x).Name, Index, StringComparison.OrdinalIgnoreCase)) Then
                    Dim added As Object = New T
                    added.Name = Index
                    List.Add(added)
                End If
                Return MyBase.Item(Index)
            End Get
        End Property
    End Class

    Public Class CommandBarControl
        Public Property Caption As String = ""
    End Class

    Public Class CommandBar
        Public Property Name As String
        Public Property Visible As Boolean
        Public ReadOnly Property Controls As New OfficeCollection(Of CommandBarControl)
    End Class

    ''' <summary>A bar looked up by name exists, as the applications' built-in bars do.</summary>
    Public Class CommandBars
        Inherits BuiltInCollection(Of CommandBar)
    End Class
End Namespace
