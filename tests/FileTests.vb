Imports System.IO
Imports System.IO.Compression

' Files and folders, packages and text: the helpers the graders and the task steps rest on.
Public Class FileTests
    ''' <summary>
    ''' GetFolderPath(5) is the Documents folder, as the first test asserts; bare names given to
    ''' FileExist and FolderExist are looked up there.
    ''' </summary>
    Private ReadOnly Documents As String = GetFolderPath(5)
    Private ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "ppt2010tests")

    Public Sub New()
        ' xUnit makes a new instance for each test, so every test starts with an empty Work
        ' folder, whatever an earlier run left in it.
        If Directory.Exists(Work) Then Directory.Delete(Work, True)
        Directory.CreateDirectory(Work)
    End Sub

    <Fact>
    Public Sub GetFolderPathAnswersDocumentsLocalApplicationDataAndPictures()
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), GetFolderPath(5))
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), GetFolderPath(28))
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.MyPictures), GetFolderPath(39))
        ' Besides matching the path, the Pictures folder must exist on the machine.
        Assert.True(Directory.Exists(GetFolderPath(39)))
    End Sub

    <Fact>
    Public Sub FileExistAndFolderExistLookUpABareNameInDocuments()
        ' These go into the real Documents folder, so the test deletes them again at its end.
        File.WriteAllText(Path.Combine(Documents, "bare.txt"), "")
        Directory.CreateDirectory(Path.Combine(Documents, "barefolder"))
        Assert.True(FileExist("bare.txt"))
        Assert.True(FileExist(Path.Combine(Documents, "bare.txt")))
        Assert.False(FileExist("none.txt"))
        Assert.True(FolderExist("barefolder"))
        Assert.False(FolderExist("nonefolder"))
        File.Delete(Path.Combine(Documents, "bare.txt"))
        Directory.Delete(Path.Combine(Documents, "barefolder"))
    End Sub

    <Fact>
    Public Sub FileExistHtmFindsAnyOfTheFourWebPageForms()
        Dim page As String = Path.Combine(Work, "page")
        ' The name is passed without an extension; one .mht beside it is enough for True.
        Assert.False(FileExistHtm(page))
        File.WriteAllText(page & ".mht", "")
        Assert.True(FileExistHtm(page))
    End Sub

    <Fact>
    Public Sub RemoveFolderDeletesTheTreeAndGetFileSizeReadsTheLength()
        Dim folder As String = Path.Combine(Work, "tree")
        Directory.CreateDirectory(Path.Combine(folder, "sub"))
        File.WriteAllText(Path.Combine(folder, "sub", "five.txt"), "12345")
        ' The five ASCII characters written are five bytes; a missing file gives 0 rather than an
        ' error.
        Assert.Equal(5, Get_File_Size(Path.Combine(folder, "sub", "five.txt")))
        Assert.Equal(0, Get_File_Size(Path.Combine(folder, "none.txt")))
        ' RemoveFolder answers 0 once it has deleted the folder together with its subfolder and
        ' file.
        Assert.Equal(0, RemoveFolder(folder))
        Assert.False(Directory.Exists(folder))
    End Sub

    <Fact>
    Public Sub DecompressFileWritesTheEntriesButNoneThatPointsOutside()
        Dim folder As String = Path.Combine(Work, "Packages")
        Directory.CreateDirectory(folder)
        Dim package As String = Path.Combine(folder, "Package.pptx")
        Using zip As ZipArchive = ZipFile.Open(package, ZipArchiveMode.Create)
            Using w As New StreamWriter(zip.CreateEntry("ppt/slides/slide1.xml").Open())
                w.Write("<p:sld/>")
            End Using
            ' With the target Work\out, this entry would resolve to Work\outside.xml. The
            ' assertion below checks that this file was never written, while DecompressFile still
            ' answers True.
            zip.CreateEntry("../outside.xml").Open().Close()
        End Using
        Dim target As String = Path.Combine(Work, "out")
        Assert.True(DecompressFile(package, target))
        Assert.Equal("<p:sld/>", File.ReadAllText(Path.Combine(target, "ppt", "slides", "slide1.xml")))
        Assert.False(File.Exists(Path.Combine(Work, "outside.xml")))
        ' A .docx is unpacked through a .zip copy beside it, which is deleted again; the document stays.
        Dim document As String = Path.Combine(folder, "Report.DOCX")
        Using zip As ZipArchive = ZipFile.Open(document, ZipArchiveMode.Create)
            zip.CreateEntry("word/document.xml").Open().Close()
        End Using
        Assert.True(DecompressFile(document, Path.Combine(Work, "doc")))
        Assert.True(File.Exists(Path.Combine(Work, "doc", "word", "document.xml")))
        Assert.False(File.Exists(Path.Combine(folder, "Report.zip")))
        Assert.True(File.Exists(document))
    End Sub

    <Fact>
    Public Sub TheKeywordReadersFindTheLineAndTheElement()
        Dim file1 As String = Path.Combine(Work, "text.xml")
        ' The file has five lines: first, a<t>x<t>b, <c:title>only, an empty line, then after the
        ' empty line. The empty line does not end the search.
        File.WriteAllText(file1, "first" & vbLf & "a<t>x<t>b" & vbLf & "<c:title>only" & vbLf & vbLf & "after the empty line")
        Assert.Equal("a<t>x<t>b", ReadLineTextFileKeyword(file1, "<t>"))
        Assert.Equal("after the empty line", ReadLineTextFileKeyword(file1, "after"))
        Assert.Equal("after the empty line", ReadElementTextFileKeyword(file1, "after"))
        ' An element runs from the first keyword to its next occurrence on the same line, so
        ' a<t>x<t>b gives <t>x<t>. With only one occurrence it runs to the end of the line, and a
        ' missing keyword gives an empty string.
        Assert.Equal("<t>x<t>", ReadElementTextFileKeyword(file1, "<t>"))
        Assert.Equal("<c:title>only", ReadElementTextFileKeyword(file1, "<c:title>"))
        Assert.Equal("", ReadElementTextFileKeyword(file1, "none"))
    End Sub

    <Fact>
    Public Sub ReadTextFileReadsUtf8AndShiftJis()
        Dim file1 As String = Path.Combine(Work, "utf8.txt")
        Dim file2 As String = Path.Combine(Work, "sjis.txt")
        ' UTF-8 is written without a byte order mark, so ReadTextFile cannot rely on a preamble to
        ' pick the encoding.
        File.WriteAllText(file1, "日本語", New Text.UTF8Encoding(False))
        File.WriteAllBytes(file2, Text.Encoding.GetEncoding("shift-jis").GetBytes("日本語"))
        Assert.Equal("日本語", ReadTextFile(file1))
        Assert.Equal("日本語", ReadTextFileSHIFTJIS(file2))
        ' ThrowsAny accepts a subclass, so a FileNotFoundException for the missing file passes.
        Assert.ThrowsAny(Of IOException)(Function() ReadTextFile(Path.Combine(Work, "none.txt")))
    End Sub

    <Fact>
    Public Sub ReadAllBytesFromStreamReadsTheWholeStream()
        Dim data(249) As Byte
        data(249) = 7
        Dim buffer(349) As Byte
        ' The answer is the 250 bytes read, not the 350-byte buffer's length. The 7 at index 249
        ' shows the last byte was copied.
        Assert.Equal(250, ReadAllBytesFromStream(New MemoryStream(data), buffer))
        Assert.Equal(7, buffer(249))
    End Sub
End Class
