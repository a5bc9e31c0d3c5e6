' Stand-in for Word's object model (Microsoft.Office.Interop.Word): the application, its documents
' and the members the program calls. CreateObject("Word.Application") makes ApplicationClass.
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Core

Namespace Microsoft.Office.Interop.Word

    Public Enum WdBrowseTarget
        wdBrowsePage = 1
    End Enum

    Public Class Application
        Public ReadOnly Property Documents As New Documents
        Public ReadOnly Property CommandBars As New CommandBars

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property ActiveDocument As Document
            Get
                ' This gives Nothing when no document is open, where Word raises an error.
                Return Documents.Active
            End Get
        End Property

        Public Sub Quit()
            Documents.Close()
        End Sub
    End Class

    <ProgId("Word.Application")>
    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Documents
        Inherits OfficeCollection(Of Document)
        Friend Active As Document

        ''' <summary>The file must exist; the document opened becomes the active one.</summary>
        Public Function Open(ByVal FileName As Object) As Document
            ' A missing file throws FileNotFoundException here, where Word raises a COM error.
            If Not IO.File.Exists(FileName) Then Throw New IO.FileNotFoundException(FileName)
            Active = New Document With {.Owner = Me, .FullName = FileName, .Name = IO.Path.GetFileName(FileName)}
            List.Add(Active)
            Return Active
        End Function

        Public Sub Close()
            For i As Integer = Count To 1 Step -1
                Item(i).Close()
            Next
        End Sub
    End Class

    Public Class Document
        Friend Owner As Documents
        Public Property Name As String
        Public Property FullName As String
        Public Property BuiltInDocumentProperties As Object
        Public Property CustomDocumentProperties As Object

        Public Sub Close()
            Owner.List.Remove(Me)
            If Owner.Active Is Me Then Owner.Active = If(Owner.Count > 0, Owner.List(Owner.Count - 1), Nothing)
        End Sub
    End Class
End Namespace
