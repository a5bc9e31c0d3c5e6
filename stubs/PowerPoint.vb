' Stand-in for PowerPoint 2010's object model (Microsoft.Office.Interop.PowerPoint). A plain
' replacement: properties keep what is set, presentations are read from and written to their
' files, and a caller fills the collections to do a user's work.
Imports System.IO
Imports System.IO.Compression
Imports Microsoft.Office.Core

Namespace Microsoft.Office.Interop.PowerPoint

    Public Enum PpWindowState
        ppWindowNormal = 1
        ppWindowMinimized = 2
        ppWindowMaximized = 3
    End Enum

    Public Enum PpSaveAsFileType
        ppSaveAsDefault = 11
    End Enum

    Public Enum PpViewType
        ppViewSlide = 1
        ppViewNotesPage = 3
        ppViewSlideSorter = 7
        ppViewNormal = 9
        ppViewPrintPreview = 10
        ppViewThumbnails = 11
    End Enum

    Public Enum PpSlideSizeType
        ppSlideSizeOnScreen = 1
        ppSlideSizeA4Paper = 3
        ppSlideSizeB5JISPaper = 13
        ppSlideSizeHagakiCard = 14
        ppSlideSizeOnScreen16x9 = 15
    End Enum

    Public Enum PpSlideLayout
        ppLayoutTitle = 1
        ppLayoutObject = 16
    End Enum

    Public Enum PpEntryEffect
        ppEffectNone = 0
        ppEffectWipeLeft = 2819
        ppEffectPushLeft = 3852
        ppEffectPushUp = 3853
    End Enum

    Public Enum PpSoundEffectType
        ppSoundNone = 0
        ppSoundStopPrevious = 1
        ppSoundFile = 2
    End Enum

    Public Enum PpSlideShowType
        ppShowTypeSpeaker = 1
        ppShowTypeWindow = 2
        ppShowTypeKiosk = 3
    End Enum

    Public Enum PpSlideShowAdvanceMode
        ppSlideShowManualAdvance = 1
        ppSlideShowUseSlideTimings = 2
    End Enum

    Public Enum PpPrintOutputType
        ppPrintOutputSlides = 1
        ppPrintOutputTwoSlideHandouts = 2
        ppPrintOutputThreeSlideHandouts = 3
    End Enum

    Public Enum PpPrintColorType
        ppPrintColor = 1
        ppPrintBlackAndWhite = 2
        ppPrintPureBlackAndWhite = 3
    End Enum

    Public Enum PpParagraphAlignment
        ppAlignLeft = 1
        ppAlignCenter = 2
    End Enum

    Public Enum PpBulletType
        ppBulletNone = 0
        ppBulletNumbered = 2
        ppBulletPicture = 3
    End Enum

    Public Enum PpColorSchemeIndex
        ppBackground = 1
        ppForeground = 2
        ppShadow = 3
        ppTitle = 4
        ppFill = 5
        ppAccent1 = 6
        ppAccent2 = 7
        ppAccent3 = 8
    End Enum

    Public Enum PpMediaType
        ppMediaTypeSound = 2
        ppMediaTypeMovie = 3
    End Enum

    Public Enum PpMouseActivation
        ppMouseClick = 1
        ppMouseOver = 2
    End Enum

    Public Enum PpActionType
        ppActionNone = 0
        ppActionPlay = 12
    End Enum

    Public Enum MsoAnimEffect
        msoAnimEffectAppear = 1
        msoAnimEffectFly = 2
        msoAnimEffectFade = 10
        msoAnimEffectWheel = 21
        msoAnimEffectBounce = 26
        msoAnimEffectFadedSwivel = 45
        msoAnimEffectFadedZoom = 53
        msoAnimEffectPathSCurve1 = 76
    End Enum

    Public Enum MsoAnimTriggerType
        msoAnimTriggerOnPageClick = 1
        msoAnimTriggerWithPrevious = 2
        msoAnimTriggerAfterPrevious = 3
    End Enum

    Public Enum MsoAnimDirection
        msoAnimDirectionUp = 1
        msoAnimDirectionRight = 2
    End Enum

    Public Class Application
        Public ReadOnly Property Version As String = "14.0"
        Public ReadOnly Property Name As String = "Microsoft PowerPoint"
        Public ReadOnly Property Presentations As Presentations
        Public ReadOnly Property CommandBars As New CommandBars
        Public Property Visible As MsoTriState
        Public Property WindowState As PpWindowState
        Public Property Top As Single
        Public Property Left As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property ScreenUpdating As Boolean
        Public Property DisplayGridLines As MsoTriState
        Public Property UserName As String
        Public Property UserInitials As String
        Public Property OpenAttachmentsInFullScreen As Boolean
        Public Property Selection As Object
        Public Property Browser As Object
        Public Property Dialogs As Object

        Public Sub New()
            Presentations = New Presentations(Me)
        End Sub

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        ''' <summary>The presentation last opened or activated.</summary>
        Public ReadOnly Property ActivePresentation As Presentation
            Get
                ' With no presentation open this gives Nothing, and ActiveWindow below then meets
                ' a null reference. PowerPoint instead raises an error saying that no presentation
                ' or window is active.
                Return Presentations.Active
            End Get
        End Property

        Public ReadOnly Property ActiveWindow As DocumentWindow
            Get
                Return ActivePresentation.Windows(1)
            End Get
        End Property

        Public ReadOnly Property Windows As DocumentWindows
            Get
                Dim all As New DocumentWindows
                For Each p As Presentation In Presentations
                    all.List.AddRange(p.Windows.List)
                Next
                Return all
            End Get
        End Property

        ''' <summary>
        ''' The body is empty: nothing is brought to the front, unlike PowerPoint, whose Activate
        ''' gives the application the focus.
        ''' </summary>
        Public Sub Activate()
        End Sub

        ''' <summary>
        ''' This only closes the presentations, last to first. The object stays usable afterwards,
        ''' whereas PowerPoint's Quit ends the application.
        ''' </summary>
        Public Sub Quit()
            For i As Integer = Presentations.Count To 1 Step -1
                Presentations(i).Close()
            Next
        End Sub
    End Class

    Public Class Presentations
        Inherits OfficeCollection(Of Presentation)
        Private ReadOnly App As Application
        Friend Active As Presentation
        Private Untitled As Integer

        Friend Sub New(ByVal app As Application)
            Me.App = app
        End Sub

        ''' <summary>
        ''' WithWindow is ignored: every new presentation gets one window and becomes active, even
        ''' with msoFalse, where PowerPoint opens it without a window.
        ''' </summary>
        Public Function Add(Optional ByVal WithWindow As MsoTriState = MsoTriState.msoTrue) As Presentation
            Untitled += 1
            Return Register(New Presentation(Me, "Presentation" & Untitled))
        End Function

        ''' <summary>The file must exist; a zip package has its parts read.</summary>
        Public Function Open(ByVal FileName As String, Optional ByVal [ReadOnly] As MsoTriState = MsoTriState.msoFalse, Optional ByVal Untitled As MsoTriState = MsoTriState.msoFalse, Optional ByVal WithWindow As MsoTriState = MsoTriState.msoTrue) As Presentation
            ' ReadOnly, Untitled and WithWindow are ignored, and the file is read only as a zip of
            ' raw parts. Slides stays empty and a file that is not a zip throws, whereas
            ' PowerPoint builds the slides and also opens other formats.
            Dim p As New Presentation(Me, Path.GetFileName(FileName)) With {.FullName = FileName}
            Using zip As ZipArchive = ZipFile.OpenRead(FileName)
                For Each entry As ZipArchiveEntry In zip.Entries
                    Using s As Stream = entry.Open(), m As New MemoryStream
                        s.CopyTo(m)
                        p.Parts("/" & entry.FullName) = m.ToArray()
                    End Using
                Next
            End Using
            Return Register(p)
        End Function

        Private Function Register(ByVal p As Presentation) As Presentation
            p.Windows.List.Add(New DocumentWindow)
            List.Add(p)
            Active = p
            Return p
        End Function

        Friend Sub Remove(ByVal p As Presentation)
            List.Remove(p)
            If Active Is p Then Active = If(List.Count > 0, List(List.Count - 1), Nothing)
        End Sub
    End Class

    Public Class Presentation
        Private ReadOnly Owner As Presentations
        ''' <summary>The package's parts by name ("/ppt/presentation.xml"), as read from the file.</summary>
        Public ReadOnly Parts As New Dictionary(Of String, Byte())
        Public Property Name As String
        Public Property FullName As String
        ''' <summary>
        ''' Saved changes only in Save and SaveAs. Edits made through the objects never set it to
        ''' msoFalse, as PowerPoint does.
        ''' </summary>
        Public Property Saved As MsoTriState
        Public Property DisplayComments As MsoTriState
        Public Property TrackMoves As Boolean
        Public Property TrackFormatting As Boolean
        Public Property AttachedTemplate As Object
        Public Property ActiveWindow As Object
        Public ReadOnly Property BuiltInDocumentProperties As New DocumentProperties
        Public Property CustomDocumentProperties As Object
        Public Property CustomerData As Object
        Public Property CustomXMLParts As Object
        Public Property DocumentInspectors As Object
        Public Property Styles As Object
        Public ReadOnly Property Windows As New DocumentWindows
        Public ReadOnly Property Slides As New OfficeCollection(Of Slide)
        Public ReadOnly Property SlideMaster As New Master
        Public ReadOnly Property PageSetup As New PageSetup
        Public ReadOnly Property PrintOptions As New PrintOptions
        Public ReadOnly Property SlideShowSettings As New SlideShowSettings
        Public ReadOnly Property SectionProperties As New SectionProperties
        Public Property Final As Boolean
        Public Property TemplateName As String = ""
        Public ReadOnly Property HandoutMaster As New Master
        Public Property GridDistance As Single

        Friend Sub New(ByVal owner As Presentations, ByVal name As String)
            Me.Owner = owner
            Me.Name = name
        End Sub

        Public Sub Activate()
            Owner.Active = Me
        End Sub

        Public Sub Close()
            Owner.Remove(Me)
        End Sub

        ''' <summary>Writes the package back to FullName.</summary>
        Public Sub Save()
            ' Only Parts is written, so changes made through Slides, Shapes and the other objects
            ' never reach the file. File.Create replaces any existing file.
            Using zip As New ZipArchive(File.Create(FullName), ZipArchiveMode.Create)
                For Each part As KeyValuePair(Of String, Byte()) In Parts
                    Using s As Stream = zip.CreateEntry(part.Key.TrimStart("/"c)).Open()
                        s.Write(part.Value, 0, part.Value.Length)
                    End Using
                Next
            End Using
            Saved = MsoTriState.msoTrue
        End Sub

        ''' <summary>
        ''' Saves under a new name, which the presentation carries afterwards. An .xml name gets the
        ''' flat XML form: one pkg:part a line, XML parts inline without their declaration, the other
        ''' parts in base64. Any other name gets the zip package.
        ''' </summary>
        Public Sub SaveAs(ByVal FileName As String, Optional ByVal FileFormat As PpSaveAsFileType = PpSaveAsFileType.ppSaveAsDefault, Optional ByVal EmbedTrueTypeFonts As MsoTriState = MsoTriState.msoTriStateMixed)
            FullName = FileName
            Name = Path.GetFileName(FileName)
            ' The format follows the extension alone; FileFormat and EmbedTrueTypeFonts are
            ' ignored, whereas PowerPoint writes the type that FileFormat names.
            If Not FileName.EndsWith(".xml", StringComparison.OrdinalIgnoreCase) Then
                Save()
                Exit Sub
            End If
            Using w As New StreamWriter(FileName, False, New Text.UTF8Encoding(False))
                w.WriteLine("<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>")
                w.WriteLine("<?mso-application progid=""PowerPoint.Show""?>")
                w.WriteLine("<pkg:package xmlns:pkg=""http://schemas.microsoft.com/office/2006/xmlPackage"">")
                For Each part As KeyValuePair(Of String, Byte()) In Parts
                    If part.Key.EndsWith(".xml") OrElse part.Key.EndsWith(".rels") Then
                        Dim xml As String = Text.Encoding.UTF8.GetString(part.Value).TrimStart(ChrW(&HFEFF))
                        If xml.StartsWith("<?xml") Then xml = xml.Substring(xml.IndexOf("?>") + 2)
                        w.WriteLine("<pkg:part pkg:name=""" & part.Key & """><pkg:xmlData>" & xml.Replace(vbCr, "").Replace(vbLf, "") & "</pkg:xmlData></pkg:part>")
                    Else
                        w.WriteLine("<pkg:part pkg:name=""" & part.Key & """><pkg:binaryData>" & Convert.ToBase64String(part.Value) & "</pkg:binaryData></pkg:part>")
                    End If
                Next
                w.WriteLine("</pkg:package>")
            End Using
            Saved = MsoTriState.msoTrue
        End Sub
    End Class

    Public Class DocumentWindows
        Inherits OfficeCollection(Of DocumentWindow)
    End Class

    Public Class DocumentWindow
        Public Property BlackAndWhite As MsoTriState
        Public Property Left As Single
        Public Property Top As Single
        Public Property Height As Single
        Public Property ViewType As PpViewType
        Public ReadOnly Property View As New View
        Public ReadOnly Property Panes As New OfficeCollection(Of Pane)
        Public ReadOnly Property ActivePane As New Pane
    End Class

    Public Class Pane
        Public Property ViewType As PpViewType
    End Class

    Public Class View
        Public Property Type As PpViewType
        Public Property Zoom As Integer
        Public ReadOnly Property PrintOptions As New PrintOptions
    End Class

    Public Class PageSetup
        Public Property SlideSize As PpSlideSizeType
        Public Property SlideOrientation As MsoOrientation
        Public Property NotesOrientation As MsoOrientation
        Public Property SlideWidth As Single
        Public Property SlideHeight As Single
    End Class

    Public Class PrintOptions
        Public Property OutputType As PpPrintOutputType
        Public Property PrintColorType As PpPrintColorType
        Public Property PrintComments As MsoTriState
        Public Property FitToPage As MsoTriState
    End Class

    Public Class NamedSlideShow
        Public Property Name As String
        Public Property Count As Integer
        ''' <summary>The IDs of the show's slides, an array from index 0.</summary>
        Public Property SlideIDs As Object
    End Class

    Public Class SlideShowSettings
        Public Property AdvanceMode As PpSlideShowAdvanceMode
        Public Property ShowType As PpSlideShowType
        Public Property LoopUntilStopped As MsoTriState
        Public Property StartingSlide As Integer
        Public Property EndingSlide As Integer
        Public ReadOnly Property NamedSlideShows As New OfficeCollection(Of NamedSlideShow)
    End Class

    ''' <summary>The sections: a name and a slide count each, from index 1.</summary>
    Public Class SectionProperties
        Public ReadOnly Names As New List(Of String)
        Public ReadOnly SlideCounts As New List(Of Integer)

        Public ReadOnly Property Count As Integer
            Get
                Return Names.Count
            End Get
        End Property

        Public Function Name(ByVal sectionIndex As Integer) As String
            Return Names(sectionIndex - 1)
        End Function

        Public Function SlidesCount(ByVal sectionIndex As Integer) As Integer
            Return SlideCounts(sectionIndex - 1)
        End Function
    End Class

    Public Class RGBColor
        Public Property RGB As Integer
    End Class

    Public Class ColorScheme
        Private ReadOnly ColorList As New Dictionary(Of PpColorSchemeIndex, RGBColor)

        Public Function Colors(ByVal SchemeColor As PpColorSchemeIndex) As RGBColor
            ' A slot never set reads as RGB 0 here; in PowerPoint each scheme slot holds the
            ' scheme's own color.
            If Not ColorList.ContainsKey(SchemeColor) Then ColorList(SchemeColor) = New RGBColor
            Return ColorList(SchemeColor)
        End Function
    End Class

    Public Class HeaderFooter
        Public Property Visible As MsoTriState
    End Class

    Public Class HeadersFooters
        Public ReadOnly Property DateAndTime As New HeaderFooter
        Public ReadOnly Property Footer As New HeaderFooter
        Public ReadOnly Property SlideNumber As New HeaderFooter
        Public Property DisplayOnTitleSlide As MsoTriState
    End Class

    Public Class Master
        Public Property Name As String
        Public Property Width As Single
        Public ReadOnly Property Shapes As New OfficeCollection(Of Shape)
        Public ReadOnly Property HeadersFooters As New HeadersFooters
        Public ReadOnly Property ColorScheme As New ColorScheme
    End Class

    Public Class CustomLayout
        Public Property Name As String
        Public Property DisplayMasterShapes As MsoTriState
    End Class

    Public Class Comment
        Public Property Text As String
        Public Property Left As Single
        Public Property Top As Single
    End Class

    Public Class Hyperlink
        Public Property Type As MsoHyperlinkType
        Public Property SubAddress As String
        Public Property TextToDisplay As String
    End Class

    Public Class SoundEffect
        Public Property Name As String = ""
        Public Property Type As PpSoundEffectType
    End Class

    Public Class SlideShowTransition
        Public Property EntryEffect As PpEntryEffect
        Public Property Duration As Single
        Public Property AdvanceOnClick As MsoTriState
        Public Property AdvanceOnTime As MsoTriState
        Public Property AdvanceTime As Single
        Public Property Hidden As MsoTriState
        Public Property LoopSoundUntilNext As MsoTriState
        Public ReadOnly Property SoundEffect As New SoundEffect
    End Class

    Public Class Timing
        Public Property TriggerType As MsoAnimTriggerType
        Public Property Duration As Single
        Public Property Speed As Single
    End Class

    Public Class EffectParameters
        Public Property Direction As MsoAnimDirection
    End Class

    Public Class EffectInformation
        Public ReadOnly Property SoundEffect As New SoundEffect
    End Class

    Public Class AnimationBehavior
        Public ReadOnly Property Timing As New Timing
    End Class

    Public Class Effect
        Public Property DisplayName As String
        Public Property EffectType As MsoAnimEffect
        Public Property [Exit] As MsoTriState
        Public Property Shape As Shape
        Public ReadOnly Property Timing As New Timing
        Public ReadOnly Property EffectParameters As New EffectParameters
        Public ReadOnly Property EffectInformation As New EffectInformation
        Public ReadOnly Property Behaviors As New OfficeCollection(Of AnimationBehavior)
    End Class

    Public Class TimeLine
        Public ReadOnly Property MainSequence As New OfficeCollection(Of Effect)
    End Class

    ''' <summary>
    ''' A slide: its shapes and what a slide carries. Background is a range of one shape, and
    ''' NotesPage a page of its own.
    ''' </summary>
    Public Class Slide
        Inherits OfficeItem
        Private Notes As Slide
        Public Property Name As String
        Public Property SlideID As Integer
        Public Property Layout As PpSlideLayout
        Public Property BackgroundStyle As MsoBackgroundStyleIndex
        Public Property HasNotesPage As MsoTriState
        Public ReadOnly Property Shapes As New OfficeCollection(Of Shape)
        Public ReadOnly Property Background As New OfficeCollection(Of Shape)
        Public ReadOnly Property Comments As New OfficeCollection(Of Comment)
        Public ReadOnly Property Hyperlinks As New OfficeCollection(Of Hyperlink)
        Public ReadOnly Property HeadersFooters As New HeadersFooters
        Public ReadOnly Property CustomLayout As New CustomLayout
        Public ReadOnly Property Master As New Master
        Public ReadOnly Property ColorScheme As New ColorScheme
        Public ReadOnly Property SlideShowTransition As New SlideShowTransition
        Public ReadOnly Property TimeLine As New TimeLine

        Public Sub New()
            Background.List.Add(New Shape)
        End Sub

        Public ReadOnly Property NotesPage As Slide
            Get
                If Notes Is Nothing Then Notes = New Slide
                Return Notes
            End Get
        End Property
    End Class

    Public Class Font
        Public Property Size As Single
        Public Property Bold As MsoTriState
        Public Property Emboss As MsoTriState
        Public ReadOnly Property Color As New ColorFormat
    End Class

    Public Class BulletFormat
        Public Property Visible As MsoTriState
        Public Property Type As PpBulletType
    End Class

    Public Class ParagraphFormat
        Public Property Alignment As PpParagraphAlignment
        Public Property SpaceWithin As Single
        Public Property SpaceBefore As Single
        Public Property SpaceAfter As Single
        Public ReadOnly Property Bullet As New BulletFormat
    End Class

    ''' <summary>Text with its font and format. Paragraphs(n) are kept as set, and Find looks in them.</summary>
    Public Class TextRange
        Private ReadOnly ParagraphList As New List(Of TextRange)
        Public Property Text As String = ""
        Public Property IndentLevel As Integer
        Public ReadOnly Property Font As New Font
        Public ReadOnly Property ParagraphFormat As New ParagraphFormat

        ''' <summary>Paragraph Start; with Start 1 and Length -1, the whole text.</summary>
        Public Function Paragraphs(ByVal Start As Integer, Optional ByVal Length As Integer = 1) As TextRange
            ' Length is ignored except in the (1, -1) case: Paragraphs(2, 3) gives paragraph 2
            ' alone here, where PowerPoint gives paragraphs 2 to 4. The paragraphs are also kept
            ' apart from Text, so setting one never changes the other.
            If Start = 1 AndAlso Length = -1 Then Return Me
            Do While ParagraphList.Count < Start
                ParagraphList.Add(New TextRange)
            Loop
            Return ParagraphList(Start - 1)
        End Function

        ''' <summary>The first paragraph that holds the text; Nothing when none does.</summary>
        Public Function Find(ByVal FindWhat As String) As TextRange
            ' This searches only the paragraphs, never Text, matches case, and returns the whole
            ' paragraph. PowerPoint's Find ignores case by default and returns just the matched
            ' text.
            Return ParagraphList.Find(Function(p) p.Text.Contains(FindWhat))
        End Function
    End Class

    Public Class TextFrame
        Public Property MarginLeft As Single
        Public Property MarginRight As Single
        Public Property MarginTop As Single
        Public Property MarginBottom As Single
        Public Property Orientation As MsoTextOrientation
        Public Property VerticalAnchor As MsoVerticalAnchor
        Public Property HorizontalAnchor As MsoHorizontalAnchor
        Public ReadOnly Property TextRange As New TextRange
    End Class

    Public Class Cell
        Public ReadOnly Property Shape As New Shape
    End Class

    Public Class Row
        Public ReadOnly Property Cells As New OfficeCollection(Of Cell)
    End Class

    Public Class Column
        Public Property Width As Single
        Public ReadOnly Property Cells As New OfficeCollection(Of Cell)
    End Class

    Public Class Table
        Public ReadOnly Property Rows As New OfficeCollection(Of Row)
        Public ReadOnly Property Columns As New OfficeCollection(Of Column)
    End Class

    Public Class PlotArea
        Public ReadOnly Property Fill As New FillFormat
    End Class

    Public Class Chart
        Public Property ChartType As XlChartType
        Public Property ChartStyle As Object
        Public Property HasTitle As Boolean
        Public Property HasLegend As Boolean
        Public ReadOnly Property PlotArea As New PlotArea
        Public ReadOnly Property Shapes As New OfficeCollection(Of Shape)
    End Class

    Public Class MediaFormat
        Public Property StartPoint As Integer
        Public Property EndPoint As Integer
        Public Property SampleHeight As Integer
        Public Property SampleWidth As Integer
        Public Property VideoCompressionType As String
        Public Property VideoFrameRate As Single
        Public Property Length As Integer
    End Class

    Public Class PlaySettings
        Public Property PlayOnEntry As MsoTriState
        Public Property HideWhileNotPlaying As MsoTriState
        Public Property LoopUntilStopped As MsoTriState
        Public Property RewindMovie As MsoTriState
    End Class

    Public Class AnimationSettings
        Public ReadOnly Property PlaySettings As New PlaySettings
    End Class

    Public Class ActionSetting
        Public Property Action As PpActionType
    End Class

    ''' <summary>
    ''' A shape, with every part the graders read. Has* answer msoTrue when that part has been set
    ''' up by the caller (HasTable, HasChart, HasSmartArt, HasTextFrame keep what is set).
    ''' </summary>
    Public Class Shape
        Inherits OfficeItem
        Public Property Name As String = ""
        Public Property Type As MsoShapeType
        Public Property AutoShapeType As MsoAutoShapeType
        Public Property AlternativeText As String = ""
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property Visible As MsoTriState = MsoTriState.msoTrue
        Public Property LockAspectRatio As MsoTriState
        Public Property HasTextFrame As MsoTriState
        Public Property HasTable As MsoTriState
        Public Property HasChart As MsoTriState
        Public Property HasSmartArt As MsoTriState
        Public Property MediaType As PpMediaType
        Public Property BlackWhiteMode As MsoBlackWhiteMode
        Public Property ShapeStyle As MsoShapeStyleIndex
        Public ReadOnly Property Fill As New FillFormat
        Public ReadOnly Property Line As New LineFormat
        Public ReadOnly Property Shadow As New ShadowFormat
        Public ReadOnly Property Reflection As New ReflectionFormat
        Public ReadOnly Property ThreeD As New ThreeDFormat
        Public ReadOnly Property TextEffect As New TextEffectFormat
        Public ReadOnly Property PictureFormat As New PictureFormat
        Public ReadOnly Property TextFrame As New TextFrame
        Public ReadOnly Property TextFrame2 As New TextFrame2
        Public ReadOnly Property GroupItems As New OfficeCollection(Of Shape)
        Public ReadOnly Property Table As New Table
        Public ReadOnly Property Chart As New Chart
        Public ReadOnly Property SmartArt As New SmartArt
        Public ReadOnly Property MediaFormat As New MediaFormat
        Public ReadOnly Property AnimationSettings As New AnimationSettings
        Public ReadOnly Property ActionSettings As New OfficeCollection(Of ActionSetting)

        Public Sub New()
            ActionSettings.List.Add(New ActionSetting)
            ActionSettings.List.Add(New ActionSetting)
        End Sub

        ''' <summary>
        ''' The body is empty: Selection is left as it was, unlike PowerPoint, where the shape
        ''' becomes selected.
        ''' </summary>
        Public Sub [Select]()
        End Sub
    End Class
End Namespace
