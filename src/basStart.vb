Module basStart
    '-------------------------------------------------------------------------------
    'モジュール：起動
    '機能　　　：試験を準備して最初の問題を開く
    '-------------------------------------------------------------------------------

    ''' <summary>
    ''' Sets the program going on the exam that the first argument names (1 to 5, default 1) and
    ''' opens its first task. Returns True when the program must stop, as CheckOfficeApp does.
    ''' </summary>
    Public Function StartExam(ByVal args As IList(Of String)) As Boolean
        AssignAppVariable()
        '練習ファイルはプログラムの横のフォルダにある
        SourceDir = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Practice") & IO.Path.DirectorySeparatorChar
        '作業領域（ポイント）
        Dim area As Drawing.Rectangle = Screen.PrimaryScreen.WorkingArea
        WorkRect.Left = Compatibility.VB6.PixelsToTwipsX(area.Left) / 20
        WorkRect.Top = Compatibility.VB6.PixelsToTwipsY(area.Top) / 20
        WorkRect.Right = Compatibility.VB6.PixelsToTwipsX(area.Right) / 20
        WorkRect.Bottom = Compatibility.VB6.PixelsToTwipsY(area.Bottom) / 20
        If CheckOfficeApp() Then Return True
        SetQuestion1()
        SetQuestion2()
        SetQuestion3()
        SetQuestion4()
        SetQuestion5()
        BunruiNo = 0
        If args.Count > 0 AndAlso args(0) Like "[1-5]" Then BunruiNo = CShort(args(0)) - 1
        QuestionNo = 0
        ActivateQuestion()
        Return False
    End Function

    ''' <summary>
    ''' Grades the open task, as 次へ does before it closes the task, with the exam's CheckQn.
    ''' </summary>
    Public Function GradeQuestion() As Boolean
        EveCheckQuestion()
        Select Case BunruiNo
            Case 0 : Return CheckQ1(QuestionNo)
            Case 1 : Return CheckQ2(QuestionNo)
            Case 2 : Return CheckQ3(QuestionNo)
            Case 3 : Return CheckQ4(QuestionNo)
            Case 4 : Return CheckQ5(QuestionNo)
        End Select
        Return False
    End Function
End Module
