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

        Public Sub Activate()
        End Sub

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

        Public Function Add(Optional ByVal WithWindow As MsoTriState = MsoTriState.msoTrue) As Presentation
            Untitled += 1
            Return Register(New Presentation(Me, "Presentation" & Untitled))
        End Function

        ''' <summary>The file must exist; a zip package has its parts read.</summary>
        Public Function Open(ByVal FileName As String, Optional ByVal [ReadOnly] As MsoTriState = MsoTriState.msoFalse, Optional ByVal Untitled As MsoTriState = MsoTriState.msoFalse, Optional ByVal WithWindow As MsoTriState = MsoTriState.msoTrue) As Presentation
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
            p.Windows.List.Add(New DocumentWindow With {.Presentation = p})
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
        Public Property Saved As MsoTriState
        Public Property DisplayComments As MsoTriState
        Public Property TrackMoves As Boolean
        Public Property TrackFormatting As Boolean
        Public Property AttachedTemplate As Object
        Public Property ActiveWindow As Object
        Public Property BuiltInDocumentProperties As Object
        Public Property CustomDocumentProperties As Object
        Public Property CustomerData As Object
        Public Property CustomXMLParts As Object
        Public Property DocumentInspectors As Object
        Public Property Styles As Object
        Public ReadOnly Property Windows As New DocumentWindows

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
            Using zip As ZipArchive = ZipFile.Open(FullName, ZipArchiveMode.Create)
                For Each part As KeyValuePair(Of String, Byte()) In Parts
                    Using s As Stream = zip.CreateEntry(part.Key.TrimStart("/"c)).Open()
                        s.Write(part.Value, 0, part.Value.Length)
                    End Using
                Next
            End Using
            Saved = MsoTriState.msoTrue
        End Sub
    End Class

    Public Class DocumentWindows
        Inherits OfficeCollection(Of DocumentWindow)
    End Class

    Public Class DocumentWindow
        Public Property Presentation As Presentation
        Public Property BlackAndWhite As MsoTriState
    End Class
End Namespace
