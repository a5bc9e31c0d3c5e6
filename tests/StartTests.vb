<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    ''' <summary>
    ''' The separator is appended so a file name can be concatenated directly.
    ''' </summary>
    Private ReadOnly Documents As String = GetFolderPath(5) & IO.Path.DirectorySeparatorChar

    <Fact>
    Public Sub StartOpensTheFirstTaskFromItsCopyAndCloseQuestionDeletesTheCopy()
        Assert.False(StartExam({"1"}))
        ' ApplState is 2 while a task is open and 1 once CloseQuestion has closed it.
        Assert.Equal(2, ApplState)
        Assert.Equal("p01-01.pptx", MyApp.ActivePresentation.Name)
        Assert.True(IO.File.Exists(Documents & "p01-01.pptx"))

        CloseQuestion()
        Assert.Equal(0, MyApp.Presentations.Count)
        Assert.False(IO.File.Exists(Documents & "p01-01.pptx"))
        Assert.Equal(1, ApplState)
    End Sub

    <Fact>
    Public Sub TheFirstArgumentChoosesTheExamAndAnyOtherMeansExamOne()
        Assert.False(StartExam({"3"}))
        ' The exam argument counts from 1 and BunruiNo from 0, so "3" gives 2; no argument, or
        ' "9", falls back to 0.
        Assert.Equal(2, BunruiNo)
        Assert.Equal(ShikenInfo(2, 0).QuestionFile, MyApp.ActivePresentation.Name)
        CloseQuestion()
        For Each args As String() In New String()() {New String() {}, New String() {"9"}}
            Assert.False(StartExam(args))
            Assert.Equal(0, BunruiNo)
            CloseQuestion()
        Next
    End Sub

    <Fact>
    Public Sub TheNextTaskClosesAndDeletesThePreviousOne()
        StartExam({"2"})
        QuestionNo = 1
        ActivateQuestion()
        Assert.Equal(1, MyApp.Presentations.Count)
        Assert.Equal("p02-02.pptx", MyApp.ActivePresentation.Name)
        ' Moving to QuestionNo 1 leaves a single open presentation, p02-02.pptx, and deletes the
        ' copy of the first task.
        Assert.False(IO.File.Exists(Documents & "p02-01.pptx"))
        CloseQuestion()
    End Sub

    <Fact>
    Public Sub ATaskWhosePracticeFileIsMissingOpensNothing()
        StartExam({"1"})
        CloseQuestion()
        Dim practice As String = SourceDir
        ' SourceDir is pointed at a folder that does not exist. Finally restores it so later
        ' tests, which run one at a time, find the practice files.
        SourceDir = IO.Path.GetTempPath() & "none" & IO.Path.DirectorySeparatorChar
        Try
            QuestionNo = 1
            ActivateQuestion()
            Assert.Equal(0, MyApp.Presentations.Count)
            Assert.False(IO.File.Exists(Documents & "p01-02.pptx"))
            ' With no file to copy, ActivateQuestion opens nothing, yet ApplState stays 2.
            Assert.Equal(2, ApplState)
        Finally
            SourceDir = practice
        End Try
    End Sub
End Class
