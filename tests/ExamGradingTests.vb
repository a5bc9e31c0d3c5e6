Imports System.Text
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop.PowerPoint

' Each exam's grading through the program's own path: the start, ActivateQuestion on a task, the
' user's work done in PowerPoint's stand-in, then GradeQuestion, the call that 次へ makes.
Module ExamTask
    ''' <summary>
    ''' Starts the given exam and moves to one of its tasks. The assertion fails the test at once if
    ''' StartExam answers True. Task numbers count from 1 but QuestionNo counts from 0, so
    ''' OpenTask(2, 30) sets QuestionNo to 29 before ActivateQuestion opens that task.
    ''' </summary>
    Public Sub OpenTask(ByVal exam As Integer, ByVal task As Integer)
        Assert.False(StartExam({CStr(exam)}))
        QuestionNo = task - 1
        ActivateQuestion()
    End Sub

    ''' <summary>
    ''' Builds a slide holding the given shapes in the order passed; with no arguments the slide is
    ''' empty.
    ''' </summary>
    Public Function NewSlide(ByVal ParamArray shapes As Shape()) As Slide
        Dim s As New Slide
        s.Shapes.List.AddRange(shapes)
        Return s
    End Function

    ''' <summary>Sets one of PowerPoint's options in the registry, as PowerPoint does for the user.</summary>
    Public Sub SetOption(ByVal subKey As String, ByVal name As String, ByVal value As Integer)
        ' CreateSubKey opens the key for writing, creating it first if it is missing, and SetValue
        ' stores an Integer as a DWORD value.
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(subKey)
            key.SetValue(name, value)
        End Using
    End Sub

    Public Function ReadOption(ByVal subKey As String, ByVal name As String) As Object
        ' The subkey must already exist, because OpenSubKey gives Nothing for a missing key. A
        ' missing value under an existing key comes back as Nothing.
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(subKey)
            Return key.GetValue(name)
        End Using
    End Function

    ''' <summary>Gives the open presentation a part, as the user's work leaves it in the file.</summary>
    Public Sub SetPart(ByVal name As String, ByVal xml As String)
        ' The part becomes the XML declaration, a CRLF and the given markup, as UTF-8 bytes
        ' without a byte order mark, so the markup passed in needs no declaration of its own.
        MyApp.ActivePresentation.Parts(name) = Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>" & vbCrLf & xml)
    End Sub
End Module

Public Class Exam1GradingTests
    <Fact>
    Public Sub Task5GradesTrueOnlyOnceTheCommentsAreShown()
        OpenTask(1, 5)
        ' The task as opened grades False, so the True below comes from the change in between.
        Assert.False(GradeQuestion())
        MyApp.ActivePresentation.DisplayComments = MsoTriState.msoTrue
        Assert.True(GradeQuestion())
        CloseQuestion()
    End Sub

    <Fact>
    Public Sub Task1ReadsTheChartTitleFillFromTheSavedXml()
        OpenTask(1, 1)
        ' With only a solid fill in the chart title's shape properties the check answers False;
        ' the gradient fill written after reopening answers True.
        SetPart("/ppt/charts/chart1.xml", "<c:chartSpace><c:chart><c:title><c:spPr><a:solidFill/></c:spPr></c:title></c:chart></c:chartSpace>")
        Assert.False(GradeQuestion())
        ' The check closes the temporary copy it saved, so the task is opened again.
        CloseQuestion()
        OpenTask(1, 1)
        SetPart("/ppt/charts/chart1.xml", "<c:chartSpace><c:chart><c:title><c:spPr><a:gradFill><a:lin ang=""5400000"" scaled=""1""/></a:gradFill></c:spPr></c:title></c:chart></c:chartSpace>")
        Assert.True(GradeQuestion())
        CloseQuestion()
    End Sub
End Class

Public Class Exam2GradingTests
    <Fact>
    Public Sub Task30GradesTheDocumentProperties()
        OpenTask(2, 30)
        Assert.False(GradeQuestion())
        ' All three built-in properties are set before the second grade.
        With MyApp.ActivePresentation.BuiltInDocumentProperties
            .Item("Subject").Value = "かぶと"
            .Item("Company").Value = "折り紙同好会"
            .Item("Title").Value = "簡単折り紙"
        End With
        Assert.True(GradeQuestion())
        CloseQuestion()
    End Sub

    <Fact>
    Public Sub Task11ReadsTheSpellingOptionsFromTheRegistry()
        OpenTask(2, 11)
        Assert.False(GradeQuestion())
        ' Both values go into the current user's registry, and nothing in this test removes them
        ' again.
        SetOption(RegProofingTools, "IgnoreUpperCase", 1)
        SetOption(RegProofingTools, "PowerPointSpellingOptions", 3)
        Assert.True(GradeQuestion())
        CloseQuestion()
    End Sub
End Class

Public Class Exam3GradingTests
    <Fact>
    Public Sub Task5GradesTheSlideSize()
        OpenTask(3, 5)
        Assert.False(GradeQuestion())
        ' Size and orientation are both set before the second grade.
        MyApp.ActivePresentation.PageSetup.SlideSize = PpSlideSizeType.ppSlideSizeB5JISPaper
        MyApp.ActivePresentation.PageSetup.SlideOrientation = MsoOrientation.msoOrientationHorizontal
        Assert.True(GradeQuestion())
        CloseQuestion()
    End Sub

    <Fact>
    Public Sub Task17ReadsTheToolbarStyleFromTheRegistry()
        OpenTask(3, 17)
        Assert.False(GradeQuestion())
        SetOption(RegToolbars, "QuickAccessToolbarStyle", 1)
        Assert.True(GradeQuestion())
        CloseQuestion()
    End Sub
End Class

Public Class Exam4GradingTests
    <Fact>
    Public Sub Task3GradesTheTextColumns()
        OpenTask(4, 3)
        ' The shape goes on the third slide, after two empty ones. The test keeps its own
        ' reference, so the column settings changed below reach that slide without adding it
        ' again.
        Dim text As New Shape
        MyApp.ActivePresentation.Slides.List.AddRange({New Slide, New Slide, NewSlide(text)})
        Assert.False(GradeQuestion())
        text.TextFrame2.Column.Number = 2
        text.TextFrame2.Column.Spacing = 22.7
        Assert.True(GradeQuestion())
        CloseQuestion()
    End Sub

    <Fact>
    Public Sub Task22ReadsTheRibbonFileTheUserSaved()
        OpenTask(4, 22)
        Assert.False(GradeQuestion())
        ' File.WriteAllText does not create folders, so the folder of OfficeUIFile is made first.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(OfficeUIFile))
        IO.File.WriteAllText(OfficeUIFile, "<mso:customUI><mso:ribbon><mso:qat><mso:sharedControls><mso:control idQ=""mso:FileOpenRecentFile"" visible=""false""/><mso:control idQ=""mso:FindDialog"" visible=""true""/></mso:sharedControls></mso:qat></mso:ribbon></mso:customUI>")
        Assert.True(GradeQuestion())
        CloseQuestion()
        ' The saved ribbon file is gone after CloseQuestion, so it does not carry into later
        ' tests.
        Assert.False(IO.File.Exists(OfficeUIFile))
    End Sub
End Class

Public Class Exam5GradingTests
    <Fact>
    Public Sub Task9GradesTheSlideSizeAndFitToPage()
        OpenTask(5, 9)
        Assert.False(GradeQuestion())
        MyApp.ActivePresentation.PageSetup.SlideSize = PpSlideSizeType.ppSlideSizeA4Paper
        MyApp.ActivePresentation.PrintOptions.FitToPage = MsoTriState.msoTrue
        Assert.True(GradeQuestion())
        CloseQuestion()
    End Sub

    <Fact>
    Public Sub Task6ReadsTheChartCategoriesFromTheSavedXml()
        OpenTask(5, 6)
        ' One category alone grades False and the same part rewritten with three categories grades
        ' True, here without closing and reopening the task between the checks.
        SetPart("/ppt/charts/chart1.xml", "<c:chartSpace><c:barChart><c:cat><c:pt idx=""0""><c:v>品川店</c:v></c:pt></c:cat></c:barChart></c:chartSpace>")
        Assert.False(GradeQuestion())
        SetPart("/ppt/charts/chart1.xml", "<c:chartSpace><c:barChart><c:cat><c:pt idx=""0""><c:v>品川店</c:v></c:pt><c:pt idx=""1""><c:v>蒲田店</c:v></c:pt><c:pt idx=""2""><c:v>川崎店</c:v></c:pt></c:cat></c:barChart></c:chartSpace>")
        Assert.True(GradeQuestion())
        CloseQuestion()
    End Sub
End Class
