' Stand-in for the J# class library's file streams and zip reader (java.io, java.util.zip), handed
' on to System.IO and System.IO.Compression.
Imports System.IO
Imports System.IO.Compression

Namespace java.io
    Public Class FileInputStream
        Friend ReadOnly Stream As Stream

        Public Sub New(ByVal name As String)
            Stream = File.OpenRead(name)
        End Sub

        Public Sub close()
            Stream.Close()
        End Sub
    End Class

    Public Class FileOutputStream
        Private ReadOnly Stream As Stream

        Public Sub New(ByVal name As String)
            Stream = File.Create(name)
        End Sub

        Public Sub write(ByVal b As SByte(), ByVal off As Integer, ByVal len As Integer)
            Stream.Write(CType(CObj(b), Byte()), off, len)
        End Sub

        Public Sub close()
            Stream.Close()
        End Sub
    End Class
End Namespace

Namespace java.util.zip
    Public Class ZipEntry
        Private ReadOnly Name As String

        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public Function getName() As String
            Return Name
        End Function

        Public Function isDirectory() As Boolean
            Return Name.EndsWith("/")
        End Function
    End Class

    ''' <summary>Reads the entries of a zip package one after the other, as Java does.</summary>
    Public Class ZipInputStream
        Private ReadOnly Archive As ZipArchive
        Private Index As Integer = -1
        Private Current As Stream

        Public Sub New(ByVal input As java.io.FileInputStream)
            ' leaveOpen is True, so close below leaves the FileInputStream open. This is unlike
            ' Java, whose ZipInputStream.close closes the stream under it.
            Archive = New ZipArchive(input.Stream, ZipArchiveMode.Read, True)
        End Sub

        Public Function getNextEntry() As ZipEntry
            If Current IsNot Nothing Then Current.Close()
            Current = Nothing
            Index += 1
            If Index >= Archive.Entries.Count Then Return Nothing
            Current = Archive.Entries(Index).Open()
            Return New ZipEntry(Archive.Entries(Index).FullName)
        End Function

        ''' <summary>Reads from the current entry; -1 at its end.</summary>
        Public Function read(ByVal b As SByte(), ByVal off As Integer, ByVal len As Integer) As Integer
            Dim n As Integer = Current.Read(CType(CObj(b), Byte()), off, len)
            ' A read with len 0 also gives -1 here, where Java's ZipInputStream returns 0.
            Return If(n = 0, -1, n)
        End Function

        Public Sub close()
            If Current IsNot Nothing Then Current.Close()
            Archive.Dispose()
        End Sub
    End Class
End Namespace
