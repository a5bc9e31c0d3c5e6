' A task's before-steps (MaeSyori) and after-steps (AtoSyori), run through ActivateQuestion and
' CloseQuestion as the question window runs them.
Public Class TaskStepTests
    Private ReadOnly Documents As String = GetFolderPath(5) & IO.Path.DirectorySeparatorChar
    Private ReadOnly Pictures As String = GetFolderPath(39) & IO.Path.DirectorySeparatorChar

    <Fact>
    Public Sub TheCopiesABeforeStepMakesAreDeletedByTheAfterStep()
        ' 101 copies into Documents, 107 deletes it.
        OpenTask(1, 6)
        Assert.True(IO.File.Exists(Documents & "子供PC教育市場分析.docx"))
        CloseQuestion()
        Assert.False(IO.File.Exists(Documents & "子供PC教育市場分析.docx"))

        ' 108 copies a bare name into Documents, 180 deletes it.
        OpenTask(1, 34)
        Assert.True(IO.File.Exists(Documents & "子供PC教育市場分析.docx"))
        CloseQuestion()
        Assert.False(IO.File.Exists(Documents & "子供PC教育市場分析.docx"))

        ' 107 copies five pictures into a Pictures subfolder, 110 deletes the folder.
        OpenTask(3, 10)
        For i As Integer = 1 To 5
            Assert.True(IO.File.Exists(Pictures & "果物の画像001/果物" & i & ".jpg"))
        Next
        CloseQuestion()
        Assert.False(IO.Directory.Exists(Pictures & "果物の画像001"))
    End Sub

    <Fact>
    Public Sub After114And115DeleteTheCopyAndTheFileTheUserSaved()
        ' 114: the copied presentation and the active presentation's own file.
        OpenTask(3, 14)
        Assert.True(IO.File.Exists(Documents & "南国の果物.pptx"))
        MyApp.ActivePresentation.SaveAs(Documents & "保存.pptx")
        CloseQuestion()
        Assert.False(IO.File.Exists(Documents & "南国の果物.pptx"))
        Assert.False(IO.File.Exists(Documents & "保存.pptx"))

        ' 115 also quits PowerPoint; the next task starts it again.
        OpenTask(2, 26)
        Assert.True(IO.File.Exists(Documents & "音楽教室の案内.pptx"))
        CloseQuestion()
        Assert.False(IO.File.Exists(Documents & "音楽教室の案内.pptx"))
        Assert.Null(MyApp)
        QuestionNo = 26
        ActivateQuestion()
        Assert.Equal("p02-27.pptx", MyApp.ActivePresentation.Name)
        CloseQuestion()
    End Sub

    <Fact>
    Public Sub ObjectCheckWordKeepsAWordThatStillAnswers()
        MyAppWord = New Microsoft.Office.Interop.Word.ApplicationClass
        ObjectCheckWord()
        Assert.NotNull(MyAppWord)
        MyAppWord = Nothing
    End Sub

    <Fact>
    Public Sub After176To179PutTheExamOptionsBackAndQuitPowerPoint()
        Dim tasks As New Dictionary(Of Integer(), String()) From {
            {{2, 10}, {RegProofingTools, "IgnoreUpperCase", "0"}},
            {{4, 4}, {RegOptions, "DefaultFormat", "27"}},
            {{3, 32}, {RegOptions, "FrequencyToSaveAutoRecoveryInfo", "10"}},
            {{3, 17}, {RegToolbars, "QuickAccessToolbarStyle", "0"}}}
        For Each task As KeyValuePair(Of Integer(), String()) In tasks
            OpenTask(task.Key(0), task.Key(1))
            SetOption(task.Value(0), task.Value(1), 3)
            CloseQuestion()
            Assert.Equal(CInt(task.Value(2)), ReadOption(task.Value(0), task.Value(1)))
            Assert.Null(MyApp)
        Next
    End Sub
End Class
