''' <summary>
''' Keeps one shared Word automation object, MyAppWord, which every routine here reads or replaces.
''' A running Word is detected by looking up the window class held in WordClassName, and
''' GetMyApplicationWord attaches to that instance. ActivateDocument creates a new instance only
''' when MyAppWord is Nothing, then opens a file in it. Shutdown runs from CloseAllDocuments through
''' Application.Quit to ForceQuitAppWord, which resets MyAppWord to Nothing so that the next
''' ActivateDocument starts a fresh instance. Each routine runs under On Error Resume Next, so COM
''' failures are never raised to callers.
''' </summary>
Module WordControlSub
    Public MyAppWord As Microsoft.Office.Interop.Word.Application
    Private WordClassName As String = "OpusApp" '告诉Windows要查找的窗口类名
    '设置Word应用程序
    Private Sub SetMyApplicationWord()
        On Error Resume Next
        MyAppWord = New Microsoft.Office.Interop.Word.ApplicationClass
    End Sub
    '确定Word是否在运行
    Public Function CheckAppWord() As Boolean
        On Error Resume Next
        Dim IsRunning As Boolean = False
        ' FindWindow gives a nonzero handle when a top-level window of this class exists, and the
        ' If treats any nonzero value as True, so this check never touches COM.
        Dim hwnd As Integer = FindWindow(WordClassName, Nothing)
        If hwnd Then
            IsRunning = True
        End If
        Return IsRunning
    End Function
    '在Word运行状态下，获取当前的Word对象指针，如果Word未运行，返回False
    Public Function GetMyApplicationWord() As Boolean
        On Error Resume Next
        Dim StartedApp As Boolean
        StartedApp = CheckAppWord()
        ' GetObject runs only when a Word window was found. Otherwise, or when GetObject fails,
        ' MyAppWord keeps its previous value and False is returned.
        If StartedApp Then MyAppWord = GetObject(, "Word.Application")
        GetMyApplicationWord = StartedApp And Err.Number = 0
    End Function
    '强行关闭Word
    Public Sub ForceQuitAppWord()
        On Error Resume Next
        Dim hwnd As Integer = FindWindow(WordClassName, Nothing)
        ' TerminateApplication runs only when a Word window is still found, but MyAppWord is
        ' cleared either way, so a reference to a closed process is not reused.
        If hwnd Then
            TerminateApplication(WordClassName, Nothing)
            System.Windows.Forms.Application.DoEvents() '这行代码是非必需的，但是有它，Word会立刻关闭，所以建议加上
        End If
        '强制关闭后恢复Word应用程序全局变量为系统默认值
        MyAppWord = Nothing
    End Sub
    '正常退出Word
    Public Sub QuitAppWord()
        On Error Resume Next
        'MyAppWord未实例化,则返回
        If IsNothing(MyAppWord) Then
            Exit Sub
        End If
        '关闭所有已经打开的Word文档
        CloseAllDocuments()

        ' Quit is requested first; after WaitSecond(1), ForceQuitAppWord deals with any Word
        ' window still present and sets MyAppWord to Nothing.
        MyAppWord.Application.Quit()
        WaitSecond(1)
        ForceQuitAppWord()
        WaitSecond(1)
    End Sub

    Public Function CheckExceKeepFormat(ByRef filename As String) As Boolean
        On Error Resume Next
        ' The result is True however the open and close steps turn out: the file is opened, every
        ' document is closed and Word is shut down.
        CheckExceKeepFormat = True
        ActivateDocument(filename)
        CloseAllDocuments()
        QuitAppWord()
    End Function
    Public Function CheckExceKeepFormat(ByRef filename As String, ByRef ToColumn As Integer) As Boolean
        On Error Resume Next
        ' Runs the same open, close and quit sequence as the one-argument overload, but the result
        ' is always False.
        CheckExceKeepFormat = False
        ActivateDocument(filename)
        CloseAllDocuments()
        QuitAppWord()
    End Function
    '打开Word文档并使其成为活动文档
    Public Sub ActivateDocument(ByRef filename As String)
        On Error Resume Next
        ' After ForceQuitAppWord has cleared MyAppWord, this line creates a new Word instance; if
        ' creation fails, the Open error is swallowed and no document opens.
        If IsNothing(MyAppWord) Then SetMyApplicationWord()
        MyAppWord.Documents.Open(filename)
    End Sub
    '关闭所有已经打开的Word文档
    Public Sub CloseAllDocuments()
        On Error Resume Next
        ' Documents.Close with no arguments closes every open document; when MyAppWord is Nothing,
        ' the resulting error is ignored.
        MyAppWord.Documents.Close()
    End Sub
    '测试MyAppWord是否已没有用，如是则设为Nothing
    Public Sub ObjectCheckWord()
        On Error Resume Next
        '错误处理可以将一个已不是对象的变量设定为Nothing。
        If IsDBNull(MyAppWord.Application) Or (MyAppWord.Application Is Nothing) Then MyAppWord = Nothing
        If Err.Number Then Err.Clear()
    End Sub
    '输出CommandBars内容
    Public Sub WordOutputCommandBars()
        Exit Sub
        On Error Resume Next
        Dim i As Integer, j As Integer
        For i = 1 To MyAppWord.Application.CommandBars.Count
            With MyAppWord.Application.CommandBars.Item(i)
                If .Visible Then
                    For j = 1 To MyAppWord.CommandBars.Item(i).Controls.Count
                    Next
                End If
            End With
        Next
    End Sub

    '输出当前Word文档的属性
    Public Sub OutputDocumentPropertiesWord()
        Exit Sub
        On Error Resume Next
        Dim i As Integer
        For i = 1 To MyAppWord.ActiveDocument.BuiltInDocumentProperties.Count
            With MyAppWord.ActiveDocument
            End With
        Next

        For i = 1 To MyAppWord.ActiveDocument.CustomDocumentProperties.Count
            With MyAppWord.ActiveDocument
            End With
        Next
    End Sub
End Module
