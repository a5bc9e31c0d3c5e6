Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
''' <summary>
''' Every member is shared module state; MyApp is the one PowerPoint instance all the methods act
''' on, and most of them run under On Error Resume Next so that a failing COM call skips one step
''' instead of stopping the sequence.
''' </summary>
Module PPTControl
    ''' <summary>
    ''' Created by SetMyApplication and set to Nothing by ForceQuit, QuitApp and the error path of
    ''' CheckOfficeApp; methods without their own error handler, such as ForceQuit, WindowsMinimize
    ''' and CloseCommandBar, expect it to be set.
    ''' </summary>
    Public MyApp As PowerPoint.Application
    ''' <summary>
    ''' AssignCource fills course entries 0 through CourceNum - 1, so five entries with this value.
    ''' </summary>
    Public Const CourceNum As Short = 5
    Public Const SkillNum As Short = 8
    Public Const QuestionNum As Short = 40
    Public Const SetsumonMax As Short = 1
    ' 互換性確保
    Public SkillCountMin() As Short = {5, 10, 5, 5, 6, 2, 4, 3}
#Region "windows関連API"
    Private Const WS_MINIMIZEBOX As Integer = &H20000 'ウィンドウにMINIMIZEへのボタン要求を与えるフラグ
    Private Const WS_MAXIMIZEBOX As Integer = &H10000 'ウィンドウにMAXIMIZEへのボタン要求を与えるフラグ
    ''' <summary>
    ''' WindowsNormalize clears both the minimize and maximize bits from the window style;
    ''' WindowsVisible and WindowsInVisible set and clear WS_VISIBLE the same way.
    ''' </summary>
    Private Const WS_MINIMIZE As Integer = &H20000000 'ウィンドウをMINIMIZE状態にするフラグ
    Private Const WS_MAXIMIZE As Integer = &H1000000 'ウィンドウをMAXIMIZE状態にするフラグ
    Private Const WS_VISIBLE As Integer = &H10000000   'ウィンドウを表示するフラグ

    Public Declare Function GetSystemMenu Lib "user32" (ByVal hWnd As Integer, ByVal bRevert As Short) As Short 'メニューのコピーを取得する。
    Public Declare Function DeleteMenu Lib "user32" (ByVal hMenu As Short, ByVal nPosition As Short, ByVal wFlags As Short) As Short 'メニューを削除する。
    ''' <summary>
    ''' Handles, indexes and styles pass as 32-bit Integer; the Window* subs below use this pair to
    ''' read the style, change bits and write the whole style back.
    ''' </summary>
    Private Declare Function SetWindowLong Lib "user32" Alias "SetWindowLongA" (ByVal hWnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer  'ウィンドウスタイルを変更する。
    Private Declare Function GetWindowLong Lib "user32" Alias "GetWindowLongA" (ByVal hWnd As Integer, ByVal nIndex As Integer) As Integer 'ウィンドウスタイルを取得する。
    Private Declare Function DefWindowProc Lib "user32" Alias "DefWindowProcA" (ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer 'デフォルトウィンドウプロシージャへ処理を渡す
    Private Declare Function CallWindowProc Lib "user32" Alias "CallWindowProcA" (ByVal lpPrevWndFunc As Integer, ByVal hWnd As Integer, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer 'もとのウィンドウプロシージャへ処理を渡す
    ''' <summary>
    ''' The same RtlMoveMemory entry point is declared twice with the structure ByRef on opposite
    ''' sides, so WindowProc can copy raw bytes from the pointer in lParam into a MINMAXINFO and
    ''' then back to that pointer.
    ''' </summary>
    Private Declare Sub CopyMemoryToMinMaxInfo Lib "KERNEL32" Alias "RtlMoveMemory" (ByRef hpvDest As MINMAXINFO, ByVal hpvSource As Integer, ByVal cbCopy As Integer) 'MINMAXINFO構造体へコピー
    Private Declare Sub CopyMemoryFromMinMaxInfo Lib "KERNEL32" Alias "RtlMoveMemory" (ByVal hpvDest As Integer, ByRef hpvSource As MINMAXINFO, ByVal cbCopy As Integer) 'MINMAXINFO構造体からコピー
    Private Const GWL_STYLE As Short = (-16)
    ''' <summary>
    ''' Unhook writes lpPrevWndProc back at this index to put the earlier window procedure in place
    ''' again.
    ''' </summary>
    Private Const GWL_WNDPROC As Short = (-4)
    Private Const WM_GETMINMAXINFO As Short = &H24S
    ''' <summary>
    ''' Copied as raw bytes to and from the memory behind lParam, so the field order must stay as it
    ''' is: five POINTAPI values of two 32-bit integers each, 5 × 8 = 40 bytes, which is the
    ''' Len(mmi) passed to both copies.
    ''' </summary>
    Private Structure MINMAXINFO
        Dim ptReserved As POINTAPI  'reserved
        Dim ptMaxSize As POINTAPI     'maximized size
        Dim ptMaxPosition As POINTAPI 'maximized point when then screen's workspace
        Dim ptMinTrackSize As POINTAPI 'minimum track size
        Dim ptMaxTrackSize As POINTAPI  'maximum track size
    End Structure

    ''' <summary>
    ''' Two 32-bit coordinates, 8 bytes; changing either field type would change the size MINMAXINFO
    ''' copies.
    ''' </summary>
    Private Structure POINTAPI
        Dim X As Integer
        Dim Y As Integer
    End Structure
    ''' <summary>
    ''' WindowProc forwards every message other than WM_GETMINMAXINFO to this procedure address, and
    ''' Unhook restores it as the window procedure of gHW.
    ''' </summary>
    Public lpPrevWndProc As Integer
    ''' <summary>
    ''' Refreshed by SetMyApplication and by each Window* style sub through FindWindow on
    ''' ParentClassName, so it refers to whichever top-level window of that class FindWindow returns
    ''' at that moment.
    ''' </summary>
    Public gHW As Integer
    ''' <summary>
    ''' Guards the single resize retry in ActivateQuestion: while it is 0 a width mismatch triggers
    ''' one nested run, which is entered with ExecTime 1; each completed ActivateQuestion adds one
    ''' more.
    ''' </summary>
    Private ExecTime As Integer = 0
#End Region
    ''' <summary>
    ''' ResetAllOptions moves this file to BakOfficeUIFile before PowerPoint starts, and
    ''' RestoreAllOptions copies the backup back; both paths are built under the local application
    ''' data folder when the module is first used.
    ''' </summary>
    Public OfficeUIFile As String = GetFolderPath(CSIDL_LOCAL_APPDATA) & "\Microsoft\OFFICE\PowerPoint.officeUI"
    Public BakOfficeUIFile As String = GetFolderPath(CSIDL_LOCAL_APPDATA) & "\Microsoft\OFFICE\BakPowerPoint.officeUI"
    Private savePDRegStr As String
#Region "元に戻すオプション"
    ''' <summary>
    ''' ResetAllOptions, RestoreAllOptions and AtoSyori codes 176 to 179 read and write values under
    ''' these three keys, each under HKEY_CURRENT_USER.
    ''' </summary>
    Public RegProofingTools As String = "Software\Microsoft\Shared Tools\Proofing Tools\1.0\Office\"
    Public RegOptions As String = "Software\Microsoft\Office\14.0\PowerPoint\Options"
    Public RegToolbars As String = "Software\Microsoft\Office\14.0\Common\Toolbars\PowerPoint"
    ''' <summary>
    ''' Filled by MaeSyori code 120, which only records the PowerPoint user name and initials.
    ''' </summary>
    Private UserName As String
    Private UserInitials As String
    Private DefaultDocumentPath As String
    ''' <summary>
    ''' Saved by MaeSyori code 123 before it forces full-screen opening, and written back by
    ''' AtoSyori code 147.
    ''' </summary>
    Private OpenAttachmentsInFullScreen As Boolean
    Private CommentsColor As Integer
    Private DeletedTextMark As Integer
    Private InsertedTextMark As Integer
    Private InsertedTextColor As Integer
    ''' <summary>
    ''' The option fields from here on hold the values ResetAllOptions read before forcing them, or
    ''' -1 when the value was missing or not numeric; RestoreAllOptions uses them to write back or
    ''' delete.
    ''' </summary>
    Private IgnoreUpperCase As Integer
    Private IgnoreInternetFileAddresses As Integer
    Private PowerPointSpellingOptions As Integer
    Private DefaultFormat As Integer
    ''' <summary>
    ''' AtoSyori code 153 writes these two back to the active presentation.
    ''' </summary>
    Private TrackMoves As Boolean
    Private TrackFormatting As Boolean
    Private ResearchDicEnglish As Boolean
    Private ShowHiddenText As Boolean
    ''' <summary>
    ''' Saved by MaeSyori codes 131 and 132 before they change DisplayComments, and restored by
    ''' AtoSyori code 150.
    ''' </summary>
    Private DisplayComment As Boolean
    ''' <summary>
    ''' Saved by MaeSyori code 133 before it hides grid lines, and restored by AtoSyori code 151.
    ''' </summary>
    Private DisplayGrid As Boolean
    Private SaveAutoRecoveryInfo As Integer
    Private FrequencyToSaveAutoRecoveryInfo As Integer
    Private QuickAccessToolbarStyle As Integer
#End Region
    ''' <summary>
    ''' Sets the PowerPoint-specific globals; it has to run before CheckOfficeApp, because
    ''' CheckOfficeApp and SetMyApplication look windows up by the ParentClassName set here.
    ''' </summary>
    Public Sub AssignAppVariable()
        AssignCource()
        SetClassName()
        SetDispString()
    End Sub

    Public Sub SetClassName()
        ' ParentClassName is the top-level window class every FindWindow call in this module
        ' searches for.
        ParentClassName = "PPTFrameClass"
        ChildClassName = "EXCELC"
        SubFormTitle = "Microsoft PowerPoint"
    End Sub

    ''' <summary>
    ''' Returns True when the caller should stop: the user keeps the running PowerPoint, the version
    ''' is wrong, or any error occurs. Reaching Exit Function leaves the default False, meaning
    ''' PowerPoint is started and ready.
    ''' </summary>
    Public Function CheckOfficeApp() As Boolean
        ' Any error in the steps below jumps to ExitFunction, which clears MyApp, shows Err.Number
        ' and Err.Description, and returns True.
        On Error GoTo ExitFunction

        Dim hwind As Integer

        ' A null title makes FindWindow match any window of the class, so any open PowerPoint
        ' frame is detected, not only one this program started.
        hwind = _
            FindWindow(ParentClassName, vbNullString)

        If hwind <> 0 Then
            If MsgBox("Microsoft PowerPointが起動されています。" & vbCrLf & "PowerPointを終了してもよろしいですか？", MsgBoxStyle.Information + vbYesNo) = MsgBoxResult.Yes Then
                ' When the user agrees, the running instance is handed to TerminateApplication,
                ' and DoEvents lets pending messages be processed before a new instance is
                ' created.
                TerminateApplication(ParentClassName, Nothing)
                System.Windows.Forms.Application.DoEvents()
            Else
                Return True
            End If
        End If
        ' Runs before the Application is created, so the forced registry values and the moved
        ' officeUI file are already in place when PowerPoint starts.
        ResetAllOptions()
        SetMyApplication()
        ' Val reads the leading number of the version string, so "14.0" gives 14 and passes, while
        ' "15.0" gives 15 and makes the function return True after releasing MyApp.
        If Val(MyApp.Version) <> 14 Then
            MyApp = Nothing
            MsgBox("PowerPoint2010でなければ採点できません。", MsgBoxStyle.Critical)
            Return True
        End If
        Exit Function

ExitFunction:
        MyApp = Nothing
        MsgBox("申し訳ありませんが、動作環境をご確認の上、再度実行してください。" & vbCrLf & "エラー番号:" & Err.Number & " " & Err.Description & vbCrLf & "終了します。", MsgBoxStyle.Critical)
        Return True

    End Function

    ''' <summary>
    ''' Each call creates a new Application object and refreshes gHW; ApplState 1 marks PowerPoint
    ''' as started with no question open.
    ''' </summary>
    Public Sub SetMyApplication()
        'PowerPointアプリケーション変数の設定
        MyApp = New PowerPoint.Application()
        'PowerPointウィンドウハンドルの取得
        gHW = FindWindow(ParentClassName, vbNullString)
        HideMinimizeAndMaximizeButtons()
        ApplState = 1
    End Sub

    ''' <summary>
    ''' Gives every course slot 40 questions, the same number as QuestionNum.
    ''' </summary>
    Public Sub AssignCource()
        OfficeCource = 67
        For i As Integer = 0 To CourceNum - 1
            CourceQuestionNum(i) = 40
        Next
    End Sub

    Public Sub SetDispString()
        ProductNameStr = "PowerPoint2010"
        BaseKeyName = "Software\LORVONEX\MOS\PowerPoint2010"
        DF_RegKeyName = "Software\BrataTix\MCAS\PowerPoint2007"
        DF_RegKey = "SystemPrefix"
        DF_SartKeyword = "DF0077"
    End Sub

    ''' <summary>
    ''' With no recorded file only AtoSyori runs. Otherwise the previous presentation is closed, its
    ''' working copy in Documents and the "~$" file beside it are deleted, AtoSyori and the XML temp
    ''' cleanup run, and PowerPoint is hidden and minimized when nothing remains open. On Error
    ''' Resume Next lets each later step run even when an earlier one fails.
    ''' </summary>
    Public Sub CloseQuestion()
        On Error Resume Next
        ApplState = 1
        If Len(PreviousFileName) = 0 Then
            AtoSyori()
            Exit Sub
        End If
        ' The presentation is closed before its file is deleted; a file still open in PowerPoint
        ' cannot be removed, and the Kill error would be swallowed silently.
        If MyApp.Presentations.Count > 0 Then
            ' Presentations are indexed by name, which is why a blank "NEW" presentation is
            ' recorded under the name PowerPoint gave it.
            MyApp.Presentations(PreviousFileName).Close()
        End If
        If FileExist(GetFolderPath(FolderType.Document) & "\" & PreviousFileName) Then
            Kill(GetFolderPath(FolderType.Document) & "\" & PreviousFileName)
            SetAttr(GetFolderPath(FolderType.Document) & "\~$" & PreviousFileName, vbNormal)
            Kill(GetFolderPath(FolderType.Document) & "\~$" & PreviousFileName)
        End If
        AtoSyori()
        DeleteXMLTempFile()
        ' The instance is kept alive but hidden and minimized, so the next ActivateQuestion can
        ' reuse it without starting PowerPoint again.
        If Not IsNothing(MyApp) And MyApp.Presentations.Count = 0 Then
            MyApp.Visible = False
            WindowsMinimize()
        End If
    End Sub

    ''' <summary>
    ''' Quits through COM, then ends any window of the class that is still present, and sets
    ''' ApplState to 0. It has no error handler of its own, so a failure here goes to the caller's
    ''' handler.
    ''' </summary>
    Public Sub ForceQuit()
        MyApp.Quit()
        MyApp = Nothing
        Dim tpwnd As Integer
        tpwnd = FindWindow(ParentClassName, vbNullString)
        If tpwnd <> 0 Then
            TerminateApplication(ParentClassName, Nothing)
        End If
        ApplState = 0
    End Sub

    ''' <summary>
    ''' Does nothing when no instance exists; otherwise closes every presentation, quits, releases
    ''' MyApp, and then clears leftover files from Documents.
    ''' </summary>
    Public Sub QuitApp()
        On Error Resume Next
        If MyApp Is Nothing Then Exit Sub
        CloseAllDocuments()
        MyApp.Quit()
        MyApp = Nothing
        DeleteExtraFiles()
    End Sub

    Private Sub DeleteExtraFiles()
        On Error Resume Next
        Dim tmpStr As String
        Dim tmpDir() As String
        Dim tmpDirName As String
        ' The pattern matches names such as "p03-slides.pptx" in Documents (a "p0", any one
        ' character, then a hyphen), but not "p13-slides.pptx".
        tmpStr = GetFolderPath(FolderType.Document) & "\p0?-*.*"
        If FileExist(tmpStr) Then
            SetAttr(tmpStr, vbNormal)
            Kill(tmpStr)
        End If
        DeleteXMLTempFile()

        ' Two fixed folder names under Documents are removed; RmDir only removes an empty folder,
        ' so a folder that still holds files is left in place and the error is ignored.
        tmpDir = New String() {"PC生活宣伝", "南国の紹介"}
        Dim tmpDirStr As String
        For Each tmpDirName In tmpDir
            tmpDirStr = GetFolderPath(FolderType.Document) & "\" & tmpDirName
            If FileExist(tmpDirStr) Then
                SetAttr(tmpDirStr, vbNormal)
                WaitSecond(1)
                RmDir(tmpDirStr)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Brings PowerPoint to the foreground if an instance exists; any COM error is ignored.
    ''' </summary>
    Public Sub MyAppActivatePre()
        On Error Resume Next

        If MyApp Is Nothing Then Exit Sub
        MyApp.Activate()

    End Sub

    Public Sub MyAppActivatePost()
        On Error Resume Next
    End Sub

    ''' <summary>
    ''' Opens the current question: it makes sure PowerPoint runs, closes and deletes the previous
    ''' working copy, opens a fresh copy or a blank presentation, places the window, runs MaeSyori,
    ''' and sets ApplState to 2.
    ''' </summary>
    Public Sub ActivateQuestion()
        On Error Resume Next
        ' These 800 × 600 defaults remain in StartRect if reading the window size later in the sub
        ' fails and is skipped.
        StartRect_Width = 800
        StartRect_Height = 600

        '' MyAppアクティブ
        If IsDBNull(MyApp.Name) Or MyApp Is Nothing Then
            SetMyApplication()
        End If
        MyAppActivatePre()

        If Len(PreviousFileName) > 0 And MyApp.Presentations.Count > 0 Then
            MyApp.Presentations(PreviousFileName).Close()
        End If
        If FileExist(GetFolderPath(FolderType.Document) & "\" & PreviousFileName) Then
            Kill(GetFolderPath(FolderType.Document) & "\" & PreviousFileName)
            SetAttr(GetFolderPath(FolderType.Document) & "\~$" & PreviousFileName, vbNormal)
            Kill(GetFolderPath(FolderType.Document) & "\~$" & PreviousFileName)
        End If

        ' PreviousFileName is set before the file is opened, so a later ActivateQuestion or
        ' CloseQuestion closes and deletes this question's copy even if the open below fails.
        QuestionFileName = ShikenInfo(BunruiNo, QuestionNo).QuestionFile
        PreviousFileName = QuestionFileName
        ' "NEW" is a marker for a blank presentation rather than a file name; the blank one is
        ' then known by the name PowerPoint gives it.
        If QuestionFileName = "NEW" Then
            QuestionFileName = MyApp.Presentations.Add(MsoTriState.msoTrue).Name
            PreviousFileName = QuestionFileName
        ElseIf QuestionFileName <> "" Then
            ' The user works on a copy in Documents, never on the file in SourceDir; clearing the
            ' attributes keeps a read-only source from producing a read-only working copy.
            If FileExist(SourceDir & QuestionFileName) Then
                FileCopy(SourceDir & QuestionFileName, GetFolderPath(FolderType.Document) & "\" & QuestionFileName)
                SetAttr(GetFolderPath(FolderType.Document) & "\" & QuestionFileName, vbNormal)
            End If

            ' The three flags are ReadOnly false, Untitled false and WithWindow true, so the copy
            ' opens editable under its own name in a visible window.
            MyApp.Presentations.Open(GetFolderPath(FolderType.Document) & "\" & QuestionFileName, MsoTriState.msoFalse, MsoTriState.msoFalse, MsoTriState.msoTrue)
        End If
        ' Errors raised while closing, copying or opening are discarded here so that sizing and
        ' activation still run.
        If Err.Number <> 0 Then
            Err.Clear()
        End If

        ' The window is set to normal first, because position and size cannot be applied to a
        ' maximized or minimized window.
        MyApp.WindowState = PowerPoint.PpWindowState.ppWindowNormal
        MyApp.Top = WorkRect.Top
        MyApp.Left = WorkRect.Left
        MyApp.Width = WorkRect.Right - WorkRect.Left
        ' The question form height is turned into twips and divided by 20 to give points, and the
        ' window ends that far above WorkRect.Bottom. At 96 DPI a 200-pixel form is 3000 twips, so
        ' 150 points; with Bottom 768 and Top 0 the height is 768 - 150 - 0 = 618.
        MyApp.Height = WorkRect.Bottom - PixelsToTwipsY(frmQuestion.Height) / 20 - MyApp.Top

        ' StartRect records the placement PowerPoint actually accepted, not the values requested.
        StartRect_Y = MyApp.Top
        StartRect_X = MyApp.Left
        StartRect_Width = MyApp.Width
        StartRect_Height = MyApp.Height
        ' Only on the first run, the reported width is checked against the wanted width with a
        ' tolerance of one twentieth of the reported width (for example 45 for 900). On failure a
        ' nested ActivateQuestion runs with ExecTime 1. Because PreviousFileName already names the
        ' new copy, that run closes and re-copies it, and afterwards this outer call still
        ' finishes its own remaining steps.
        If ExecTime = 0 Then
            If Not ValueCheckWithError(MyApp.Width, WorkRect.Right - WorkRect.Left, MyApp.Width / 20) Then
                ExecTime = 1
                ActivateQuestion()
            End If
        End If
        MyApp.Visible = MsoTriState.msoTrue
        MyApp.Presentations(QuestionFileName).Activate()

        MyAppActivatePre()

        MyApp.Presentations(QuestionFileName).Saved = MsoTriState.msoFalse
        ' MaeSyori runs only once the question's presentation is active, because several of its
        ' codes act on ActivePresentation.
        MaeSyori()
        MyApp.ScreenUpdating = True
        Dim hw As Integer
        hw = FindWindow(ParentClassName, vbNullString)

        If hw <> 0 Then
            BringWindowToTop(hw)
        End If

        ApplState = 2
        ExecTime += 1
        MyAppActivateFlag = True
    End Sub

    ''' <summary>
    ''' Looks at QuestionInfo entries 0 to 3 for the current question and runs the setup step for
    ''' each BeforeQuestion code. If every code is 0 it returns at once without calling
    ''' EveUserOperation; unknown codes do nothing.
    ''' </summary>
    Public Sub MaeSyori()
        On Error Resume Next
        MyAppActivatePre()

        Dim BeforeFlg As Boolean
        Dim KeepCount As Short
        Dim TargetDir As String
        BeforeFlg = False
        For KeepCount = 0 To 3
            If ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforeQuestion <> 0 Then
                BeforeFlg = True
                Exit For
            End If
        Next
        If BeforeFlg = False Then Exit Sub
        For KeepCount = 0 To 3
            Select Case ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforeQuestion
                ' Para1 and Para2 are full source and destination paths for a single file copy.
                Case 101 'ファイルコピー
                    FileCopy(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara1, ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara2)
                ' Codes 105 and 106 copy two and three file pairs respectively (Para1 to Para2,
                ' Para3 to Para4, Para5 to Para6).
                Case 105 'フォルダごとコピー
                    FileCopy(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara1, ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara2)
                    FileCopy(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara3, ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara4)
                Case 106 'フォルダごとコピー
                    FileCopy(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara1, ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara2)
                    FileCopy(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara3, ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara4)
                    FileCopy(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara5, ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara6)
                ' The target folder is the folder path from GetFolderPath(39) followed directly by
                ' Para1, with no separator added. The folder is created only when Para1 is not
                ' empty, and MkDir on an existing folder fails harmlessly. Para2 is always copied
                ' from SourceDir under the same name; Para3 to Para6 are copied only when not
                ' empty.
                Case 107
                    TargetDir = GetFolderPath(39) & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara1 & "\"
                    If ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara1 <> "" Then
                        MkDir(TargetDir)
                    End If
                    FileCopy(SourceDir & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara2, TargetDir & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara2)
                    If ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara3 <> "" Then FileCopy(SourceDir & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara3, TargetDir & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara3)
                    If ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara4 <> "" Then FileCopy(SourceDir & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara4, TargetDir & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara4)
                    If ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara5 <> "" Then FileCopy(SourceDir & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara5, TargetDir & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara5)
                    If ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara6 <> "" Then FileCopy(SourceDir & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara6, TargetDir & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara6)
                Case 108 'My Documents 配下
                    ' Same as case 107, but under My Documents.
                    TargetDir = GetFolderPath(FolderType.Document) & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara1 & "\"
                    If ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara1 <> "" Then
                        MkDir(TargetDir)
                    End If
                    FileCopy(SourceDir & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara2, TargetDir & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara2)
                    If ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara3 <> "" Then FileCopy(SourceDir & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara3, TargetDir & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara3)
                    If ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara4 <> "" Then FileCopy(SourceDir & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara4, TargetDir & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara4)
                    If ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara5 <> "" Then FileCopy(SourceDir & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara5, TargetDir & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara5)
                    If ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara6 <> "" Then FileCopy(SourceDir & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara6, TargetDir & ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara6)
                ' MkDir creates one level only; Para1 is created first so that Para2 can be a
                ' folder inside it.
                Case 110 'フォルダ作成
                    MkDir(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara1)
                    If ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara2.Length > 0 Then MkDir(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara2)
                ' The folder is made before the copy, so Para3 may name a file inside the new
                ' folder Para1.
                Case 111 'フォルダ作成、ファイルコピー
                    MkDir(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara1)
                    FileCopy(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara2, ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara3)
                ' Codes 112, 122, 167, 168, 170 and 171 have empty branches; Visual Basic cases
                ' never fall through, so, for example, 171 does not run the code under 169.
                Case 112
                ' Shows the Para1 text as an information message when EXP_PDF.DLL is not in the
                ' shared Office folder under Program Files; nothing else is changed.
                Case 129
                    Dim OfficeSharedDir As String
                    OfficeSharedDir = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles) & "\Common Files\Microsoft Shared\OFFICE14\"
                    If Not System.IO.File.Exists(OfficeSharedDir & "EXP_PDF.DLL") Then
                        System.Windows.Forms.MessageBox.Show(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).BeforePara1, My.Application.Info.Title, _
                                        System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                    End If
                Case 131
                    ' CBool turns msoTrue (-1) into True and msoFalse (0) into False; AtoSyori
                    ' code 150 casts the Boolean back, and True becomes -1, msoTrue again.
                    DisplayComment = CBool(MyApp.ActivePresentation.DisplayComments)
                    MyApp.ActivePresentation.DisplayComments = MsoTriState.msoTrue
                Case 132
                    DisplayComment = CBool(MyApp.ActivePresentation.DisplayComments)
                    MyApp.ActivePresentation.DisplayComments = MsoTriState.msoFalse
                Case 133
                    DisplayGrid = CBool(MyApp.DisplayGridLines)
                    MyApp.DisplayGridLines = MsoTriState.msoFalse
                ' Only records the current user name and initials; nothing is changed.
                Case 120
                    UserName = MyApp.UserName
                    UserInitials = MyApp.UserInitials
                Case 123
                    OpenAttachmentsInFullScreen = MyApp.OpenAttachmentsInFullScreen
                    MyApp.OpenAttachmentsInFullScreen = True
                Case 122
                Case 167
                Case 168
                Case 170
                Case 171
                ' Code 169 turns on black-and-white display for both the first window of the
                ' active presentation and the active window.
                Case 169
                    MyApp.ActivePresentation.Windows(1).BlackAndWhite = True

                    MyApp.ActiveWindow.BlackAndWhite = True
            End Select

        Next
        ' Clears leftover panes and state after setup; it runs only when at least one
        ' BeforeQuestion code was non-zero.
        EveUserOperation()
    End Sub

    Public Sub ResetAllOptions()
        On Error Resume Next
        Dim RegValue As Object = ""
        ' Any backup left by an earlier run is deleted first, even when there is no current file
        ' to take its place.
        If FileExist(BakOfficeUIFile) Then
            Kill(BakOfficeUIFile)
        End If
        If FileExist(OfficeUIFile) Then
            ' The file is copied and then deleted rather than moved, so a failed copy under On
            ' Error Resume Next still removes the original.
            FileCopy(OfficeUIFile, BakOfficeUIFile)
            Kill(OfficeUIFile)
        End If

        ' -1 marks a value that is missing or not numeric; RestoreAllOptions deletes such a value
        ' again. Each original value is kept in a module field for RestoreAllOptions, so this sub
        ' must run only once before a restore; a second run would save the exam values as the
        ' originals.
        PowerPointSpellingOptions = -1
        ' A zero return from RegOpenQueryValue counts as a successful read; a value that is not
        ' numeric leaves the field at -1.
        If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegProofingTools, "PowerPointSpellingOptions", RegValue) Then
            If IsNumeric(RegValue) Then PowerPointSpellingOptions = CInt(RegValue)
        End If
        ' A value is written only when it differs from the forced one, so a setting that is
        ' already correct is left alone.
        If PowerPointSpellingOptions <> 1 Then
            RegOpenSetValue(HKEY_CURRENT_USER, RegProofingTools, "PowerPointSpellingOptions", REG_DWORD, 1)
        End If
        ' Example: IgnoreUpperCase stored as 1 is saved as 1 and forced to 0; if the value is
        ' absent, the field becomes -1, the value is created as 0, and RestoreAllOptions later
        ' deletes it.
        IgnoreUpperCase = -1
        If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegProofingTools, "IgnoreUpperCase", RegValue) Then
            If IsNumeric(RegValue) Then IgnoreUpperCase = CInt(RegValue)
        End If
        If IgnoreUpperCase <> 0 Then
            RegOpenSetValue(HKEY_CURRENT_USER, RegProofingTools, "IgnoreUpperCase", REG_DWORD, 0)
        End If
        IgnoreInternetFileAddresses = -1
        If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegProofingTools, "IgnoreInternetFileAddresses", RegValue) Then
            If IsNumeric(RegValue) Then IgnoreInternetFileAddresses = CInt(RegValue)
        End If
        If IgnoreInternetFileAddresses <> 0 Then
            RegOpenSetValue(HKEY_CURRENT_USER, RegProofingTools, "IgnoreInternetFileAddresses", REG_DWORD, 0)
        End If

        DefaultFormat = -1
        If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegOptions, "DefaultFormat", RegValue) Then
            If IsNumeric(RegValue) Then DefaultFormat = CInt(RegValue)
        End If
        ' The forced values are 1 for spelling, 0 for both ignore options, 27 for DefaultFormat, 0
        ' and 10 for the two auto-recovery values, and 0 for the toolbar style.
        If DefaultFormat <> 27 Then
            RegOpenSetValue(HKEY_CURRENT_USER, RegOptions, "DefaultFormat", REG_DWORD, 27) 'Format to Office Standard.

        End If

        SaveAutoRecoveryInfo = -1
        If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegOptions, "SaveAutoRecoveryInfo", RegValue) Then
            If IsNumeric(RegValue) Then SaveAutoRecoveryInfo = CInt(RegValue)
        End If
        If SaveAutoRecoveryInfo <> 0 Then
            RegOpenSetValue(HKEY_CURRENT_USER, RegOptions, "SaveAutoRecoveryInfo", REG_DWORD, 0)
        End If

        FrequencyToSaveAutoRecoveryInfo = -1
        If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegOptions, "FrequencyToSaveAutoRecoveryInfo", RegValue) Then
            If IsNumeric(RegValue) Then FrequencyToSaveAutoRecoveryInfo = CInt(RegValue)
        End If
        If FrequencyToSaveAutoRecoveryInfo <> 10 Then
            RegOpenSetValue(HKEY_CURRENT_USER, RegOptions, "FrequencyToSaveAutoRecoveryInfo", REG_DWORD, 10)
        End If

        QuickAccessToolbarStyle = -1
        If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegToolbars, "QuickAccessToolbarStyle", RegValue) Then
            If IsNumeric(RegValue) Then QuickAccessToolbarStyle = CInt(RegValue)
        End If
        If QuickAccessToolbarStyle <> 0 Then
            RegOpenSetValue(HKEY_CURRENT_USER, RegToolbars, "QuickAccessToolbarStyle", REG_DWORD, 0)
        End If
    End Sub

    ''' <summary>
    ''' Puts back the officeUI file and the seven registry values saved by ResetAllOptions. Each
    ''' value is compared with what is stored now: a saved -1 deletes it, a different saved value is
    ''' written back, and an equal one is left alone.
    ''' </summary>
    Public Sub RestoreAllOptions()
        On Error Resume Next
        Dim SpelOptions As Integer
        Dim UpperOptions As Integer
        Dim InternetOptions As Integer
        Dim FormatOptions As Integer
        Dim RecoveryOptions As Integer
        Dim ToolbarsOptions As Integer
        Dim RegValue As Object
        RegValue = ""
        ' Without a backup, any officeUI file present appeared after ResetAllOptions moved the
        ' earlier one away, so PowerPoint is quit and the file deleted; with a backup, the backup
        ' replaces the current file and is removed.
        If FileExist(BakOfficeUIFile) = False Then
            If FileExist(OfficeUIFile) Then
                ForceQuit()
                Kill(OfficeUIFile)
            End If
        Else
            FileCopy(BakOfficeUIFile, OfficeUIFile)
            Kill(BakOfficeUIFile)
        End If

        SpelOptions = -1
        If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegProofingTools, "PowerPointSpellingOptions", RegValue) Then
            If IsNumeric(RegValue) Then SpelOptions = CInt(RegValue)
        End If
        ' A saved -1 means the value did not exist before, so it is deleted even if PowerPoint has
        ' since written it.
        If PowerPointSpellingOptions = -1 Then
            RegOpenDeleteValue(HKEY_CURRENT_USER, RegProofingTools, "PowerPointSpellingOptions")
        ElseIf PowerPointSpellingOptions <> SpelOptions Then
            RegOpenSetValue(HKEY_CURRENT_USER, RegProofingTools, "PowerPointSpellingOptions", REG_DWORD, PowerPointSpellingOptions)
        End If
        UpperOptions = -1
        If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegProofingTools, "IgnoreUpperCase", RegValue) Then
            If IsNumeric(RegValue) Then UpperOptions = CInt(RegValue)
        End If
        If IgnoreUpperCase = -1 Then
            RegOpenDeleteValue(HKEY_CURRENT_USER, RegProofingTools, "IgnoreUpperCase")
        ElseIf IgnoreUpperCase <> UpperOptions Then
            RegOpenSetValue(HKEY_CURRENT_USER, RegProofingTools, "IgnoreUpperCase", REG_DWORD, IgnoreUpperCase)
        End If
        InternetOptions = -1
        If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegProofingTools, "IgnoreInternetFileAddresses", RegValue) Then
            If IsNumeric(RegValue) Then InternetOptions = CInt(RegValue)
        End If
        If IgnoreInternetFileAddresses = -1 Then
            RegOpenDeleteValue(HKEY_CURRENT_USER, RegProofingTools, "IgnoreInternetFileAddresses")
        ElseIf IgnoreInternetFileAddresses <> InternetOptions Then
            RegOpenSetValue(HKEY_CURRENT_USER, RegProofingTools, "IgnoreInternetFileAddresses", REG_DWORD, IgnoreInternetFileAddresses)
        End If
        ' PowerPoint is force-quit and three seconds pass only when a saved proofing value
        ' differed from the current one. Example: saved 1, current 1 gives no quit; saved -1,
        ' current 1 quits. The format, recovery and toolbar values are written without a restart.
        If IgnoreUpperCase <> UpperOptions Or PowerPointSpellingOptions <> SpelOptions Or IgnoreInternetFileAddresses <> InternetOptions Then
            ForceQuit()
            WaitSecond(3)
        End If

        FormatOptions = -1
        If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegOptions, "DefaultFormat", RegValue) Then
            If IsNumeric(RegValue) Then FormatOptions = CInt(RegValue)
        End If

        If DefaultFormat = -1 Then
            RegOpenDeleteValue(HKEY_CURRENT_USER, RegOptions, "DefaultFormat")
        ElseIf DefaultFormat <> FormatOptions Then
            RegOpenSetValue(HKEY_CURRENT_USER, RegOptions, "DefaultFormat", REG_DWORD, DefaultFormat)
        End If
        RecoveryOptions = -1
        If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegOptions, "SaveAutoRecoveryInfo", RegValue) Then
            If IsNumeric(RegValue) Then RecoveryOptions = CInt(RegValue)
        End If
        If SaveAutoRecoveryInfo = -1 Then
            RegOpenDeleteValue(HKEY_CURRENT_USER, RegOptions, "SaveAutoRecoveryInfo")
        ElseIf SaveAutoRecoveryInfo <> RecoveryOptions Then
            RegOpenSetValue(HKEY_CURRENT_USER, RegOptions, "SaveAutoRecoveryInfo", REG_DWORD, SaveAutoRecoveryInfo)
        End If
        Dim ResAutoMinute As Integer
        ResAutoMinute = -1
        If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegOptions, "FrequencyToSaveAutoRecoveryInfo", RegValue) Then
            If IsNumeric(RegValue) Then ResAutoMinute = CInt(RegValue)
        End If
        If FrequencyToSaveAutoRecoveryInfo = -1 Then
            RegOpenDeleteValue(HKEY_CURRENT_USER, RegOptions, "FrequencyToSaveAutoRecoveryInfo")
        ElseIf FrequencyToSaveAutoRecoveryInfo <> ResAutoMinute Then
            RegOpenSetValue(HKEY_CURRENT_USER, RegOptions, "FrequencyToSaveAutoRecoveryInfo", REG_DWORD, FrequencyToSaveAutoRecoveryInfo)
        End If
        ToolbarsOptions = -1
        If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegToolbars, "QuickAccessToolbarStyle", RegValue) Then
            If IsNumeric(RegValue) Then ToolbarsOptions = CInt(RegValue)
        End If
        If QuickAccessToolbarStyle = -1 Then
            RegOpenDeleteValue(HKEY_CURRENT_USER, RegToolbars, "QuickAccessToolbarStyle")
        ElseIf QuickAccessToolbarStyle <> ToolbarsOptions Then
            RegOpenSetValue(HKEY_CURRENT_USER, RegToolbars, "QuickAccessToolbarStyle", REG_DWORD, QuickAccessToolbarStyle)
        End If
    End Sub

    ''' <summary>
    ''' Hides the listed command bars, clears the clipboard and resets find state; every call runs
    ''' under On Error Resume Next, so a bar that does not exist is skipped.
    ''' </summary>
    Public Sub EveUserOperation()
        On Error Resume Next
        CloseCommandBar("Custom Animation")
        CloseCommandBar("Reuse Slides")
        CloseCommandBar("Revisions")
        CloseCommandBar("Task Pane")
        CloseCommandBar("Property Editor")
        CloseCommandBar("Office Clipboard")
        CloseCommandBar("Research")
        CloseCommandBar("WordArt")
        CloseCommandBar("Slide Show")
        ' This empties the Windows clipboard for the whole session, not only for PowerPoint.
        My.Computer.Clipboard.Clear()
        MyApp.Selection.Find.ClearFormatting()
        MyApp.Selection.Find.Text = ""
        MyApp.Browser.Target = Word.WdBrowseTarget.wdBrowsePage
    End Sub

    ''' <summary>
    ''' Closes modal dialogs and hides most of the same bars as EveUserOperation, but keeps
    ''' "Revisions" open and leaves the clipboard untouched.
    ''' </summary>
    Public Sub EveCheckQuestion()
        On Error Resume Next
        CloseModalDialogs()
        CloseCommandBar("Custom Animation")
        CloseCommandBar("Reuse Slides")
        CloseCommandBar("Task Pane")
        CloseCommandBar("Property Editor")
        CloseCommandBar("Office Clipboard")
        CloseCommandBar("Research")
        CloseCommandBar("WordArt")
        CloseCommandBar("Slide Show")
    End Sub

    ''' <summary>
    ''' Undoes one question's setup. A first pass restores settings on the still-open presentation,
    ''' all presentations are then closed and the Task Pane hidden, and, if the AfterQuestion code
    ''' is non-zero, a second pass deletes files, restores options or restarts PowerPoint.
    ''' </summary>
    Public Sub AtoSyori()
        On Error Resume Next
        Dim AfterFlg As Boolean
        Dim KeepCount As Short
        Dim TargetFile As String
        Dim SearchWindowTitle As String
        Dim ReturnValue As Integer
        Dim ReturnHandle As Integer
        Dim ctitle As FixedLengthString = New FixedLengthString(516)
        Dim HKey As Integer
        Dim RegValue As Object = ""
        Dim htypevalue As String
        Dim ActiveFullName As String = ""

        ' The active presentation's full path is captured before anything is closed, because codes
        ' 114 and 115 delete that file after CloseAllDocuments.
        If Not (IsNothing(MyApp.ActivePresentation.FullName)) Then ActiveFullName = MyApp.ActivePresentation.FullName

        MyAppActivatePre()

        Call CloseModalDialogs()

        AfterFlg = False
        ' Only QuestionInfo entry 0 is examined here, while MaeSyori reads entries 0 to 3.
        For KeepCount = 0 To 0
            If ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterQuestion <> 0 Then
                AfterFlg = True
                Exit For
            End If
        Next
        ' This pass runs whatever the flag says, and before the close, because codes 156, 153 and
        ' 150 act on ActivePresentation; none of the three appears in the second Select, so they
        ' act only here.
        For KeepCount = 0 To 0
            Select Case ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterQuestion
                Case 156
                    ' Deletes the building block entry named by Para1 from the active
                    ' presentation's attached template.
                    MyApp.ActivePresentation.AttachedTemplate.BuildingBlockEntries(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara1).Delete()
                Case 153 'すべてアクセプト
                    MyApp.ActivePresentation.TrackMoves = TrackMoves
                    MyApp.ActivePresentation.TrackFormatting = TrackFormatting
                Case 150 'キャプションの非表示
                    MyApp.ActivePresentation.DisplayComments = CType(DisplayComment, MsoTriState)
            End Select
        Next
        ' Every presentation is closed here, so second-pass codes that delete files find them no
        ' longer open in PowerPoint.
        CloseAllDocuments()

        MyApp.CommandBars.Item("Task Pane").Visible = False
        If AfterFlg = False Then Exit Sub
        For KeepCount = 0 To 0
            Select Case ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterQuestion
                ' Windows of three classes and all presentations are closed, and a one-second
                ' pause follows before Para1 and, when not empty, Para2 are deleted.
                Case 116 'ファイル削除
                    CloseWindowByClassName("AcrobatSDIWindow")
                    CloseWindowByClassName("MUSHYBAR")
                    CloseWindowByClassName("IEFrame")
                    CloseAllDocuments()
                    WaitSecond(1)
                    Kill(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara1)
                    If ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara2.Length > 0 Then
                        Kill(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara2)
                    End If
                Case 106 'フォルダごとコピー
                    FileCopy(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara1, ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara2)
                ' Codes 107, 108 and 109 delete one, two and three targets from Para1 to Para3. An
                ' .htm or .html target is handled by DeleteAllHtmls together with its sibling
                ' files and folder; any other target is deleted directly by Kill.
                Case 107
                    TargetFile = ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara1
                    If Not DeleteAllHtmls(TargetFile) Then
                        Kill(TargetFile)
                    End If
                Case 108 'My Documents配下のファイルを削除する
                    TargetFile = ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara1
                    If Not DeleteAllHtmls(TargetFile) Then
                        Kill(TargetFile)
                    End If
                    TargetFile = ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara2
                    If Not DeleteAllHtmls(TargetFile) Then
                        Kill(TargetFile)
                    End If
                Case 109 'ファイル削除
                    TargetFile = ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara1
                    If Not DeleteAllHtmls(TargetFile) Then
                        Kill(TargetFile)
                    End If
                    TargetFile = ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara2
                    If Not DeleteAllHtmls(TargetFile) Then
                        Kill(TargetFile)
                    End If
                    TargetFile = ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara3
                    If Not DeleteAllHtmls(TargetFile) Then
                        Kill(TargetFile)
                    End If
                ' Para1 and, when longer than five characters, Para2 and Para3 have their files
                ' deleted and the folder removed; Kill with "\*.*" leaves subfolders, so RmDir
                ' fails on a folder that still has one. Para4 to Para6 are single files. A
                ' four-character path such as "C:\a" is skipped.
                Case 110 'フォルダ削除
                    Kill(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara1 + "\*.*")
                    WaitSecond(1)
                    RmDir(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara1)
                    If (ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara2.Length > 5) Then
                        Kill(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara2 + "\*.*")
                        WaitSecond(1)
                        RmDir(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara2)
                    End If
                    If (ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara3.Length > 5) Then
                        Kill(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara3 + "\*.*")
                        WaitSecond(1)
                        RmDir(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara3)
                    End If
                    If (ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara4.Length > 5) Then
                        Kill(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara4)
                    End If
                    If (ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara5.Length > 5) Then
                        Kill(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara5)
                    End If
                    If (ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara6.Length > 5) Then
                        Kill(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara6)
                    End If
                Case 113
                    CloseAllDocuments()
                ' After closing, Para1 is deleted, then the presentation that was active when
                ' AtoSyori began.
                Case 114
                    CloseAllDocuments()
                    TargetFile = ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara1
                    If Not DeleteAllHtmls(TargetFile) Then
                        Kill(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara1)
                    End If
                    If FileExist(ActiveFullName) Then
                        Kill(ActiveFullName)
                    End If

                ' Deletes Para1 and the previously active file when they exist, then quits
                ' PowerPoint and waits three seconds; MyApp stays Nothing and ApplState 0
                ' afterwards.
                Case 115

                    CloseAllDocuments()
                    TargetFile = ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara1
                    If FileExist(TargetFile) Then
                        Kill(TargetFile)
                    End If
                    If FileExist(ActiveFullName) Then
                        Kill(ActiveFullName)
                    End If
                    ForceQuit()
                    WaitSecond(3)
                ' ChangeDefaultBrowser(1) runs whether or not a window title matched.
                Case 104
                    ReturnHandle = FindWindow("IEFrame", vbNullString)

                    If ReturnHandle <> 0 Then
                        ReturnValue = GetWindowText(ReturnHandle, ctitle.Value, Len(ctitle.Value))
                        ' GetWindowText fills a 516-character buffer, and the title is cut at the
                        ' first null. The match is a case-insensitive substring test against
                        ' AfterPara1. The window is sent WM_CLOSE. Only the first IEFrame window
                        ' found is checked.
                        SearchWindowTitle = Left(ctitle.Value, InStr(ctitle.Value, Chr(0)) - 1)
                        If InStr(LCase(SearchWindowTitle), LCase(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara1)) > 0 Then
                            PostMessage(ReturnHandle, WM_CLOSE, 0, 0)
                        End If
                    End If
                    ChangeDefaultBrowser(1)
                ' RmDir only succeeds on an empty folder; this code removes no files first.
                Case 119 'フォルダ削除
                    RmDir(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara1)

                ' After deleting Para2, PowerPoint is force-quit and a new instance is started at
                ' once, then the folder Para3 and, when given, Para4 are removed.
                Case 120 'PowerPoint終了
                    CloseAllDocuments()
                    TargetFile = ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara2
                    If Not DeleteAllHtmls(TargetFile) Then
                        Kill(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara2)
                    End If
                    ForceQuit()
                    SetMyApplication()

                    Dir(GetFolderPath(FolderType.Document), FileAttribute.Directory)

                    RemoveFolder(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara3, 0)
                    If (ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara4.Length > 0) Then
                        RemoveFolder(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara4, 0)
                    End If

                ' Leaves MyApp as Nothing with no new instance, unlike codes 135, 136 and 137,
                ' which start one again after quitting.
                Case 124 'Office終了
                    QuitApp()
                Case 121 'Pdfメーカー終了
                Case 132 'Default Browser 復帰
                    ChangeDefaultBrowser(1)
                ' Combines the Para2 deletion of code 120 with the window title check of code 104,
                ' matched against Para3 instead of Para1.
                Case 133
                    CloseAllDocuments()
                    TargetFile = ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara2
                    If Not DeleteAllHtmls(TargetFile) Then
                        Kill(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara2)
                    End If
                    ReturnHandle = FindWindow("IEFrame", vbNullString)

                    If ReturnHandle <> 0 Then
                        ReturnValue = GetWindowText(ReturnHandle, ctitle.Value, Len(ctitle.Value))
                        SearchWindowTitle = Left(ctitle.Value, InStr(ctitle.Value, Chr(0)) - 1)
                        If InStr(LCase(SearchWindowTitle), LCase(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara3)) > 0 Then
                            PostMessage(ReturnHandle, WM_CLOSE, 0, 0)
                        End If
                    End If
                    ChangeDefaultBrowser(1)

                ' PowerPoint is hidden as well as emptied, then Para2 is deleted.
                Case 134
                    CloseAllDocuments()
                    MyApp.Visible = False
                    TargetFile = ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara2
                    If Not DeleteAllHtmls(TargetFile) Then
                        Kill(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara2)
                    End If

                ' Reads the "Display" value of a fixed key under HKEY_CURRENT_USER and, when the
                ' read result is non-empty, sets it to "Off" and closes the key; PowerPoint is
                ' then quit and a new instance started.
                Case 135 'リサーチタスク終了
                    ReturnValue = RegOpenKeyEx(HKEY_CURRENT_USER, "Software\Microsoft\Office\12.0\Common\Research\Sources\{31BAECE0-D4BD-4EA5-951E-69876340D604}\{A8AEA1FA-5335-4417-A5DD-2B22FFB40908}", 0, 63, HKey)

                    htypevalue = "   "
                    If HKey <> 0 Then ReturnValue = QueryValueEx(HKey, "Display", htypevalue)
                    If Len(htypevalue) > 0 Then
                        ReturnValue = RegSetValueExString(HKey, "Display", 0, REG_SZ, "Off", 1)
                        ReturnValue = RegCloseKey(HKey)
                    End If
                    'リサーチタスク終了をPPT終了に変更 '
                    QuitApp()
                    SetMyApplication()
                ' Same pattern against a key under HKEY_LOCAL_MACHINE, setting its "PD" value to
                ' an empty string before restarting PowerPoint.
                Case 136 'リサーチオプション
                    ReturnValue = RegOpenKeyEx(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Office\11.0\Common\Research\PC", 0, 63, HKey)

                    If HKey <> 0 Then ReturnValue = QueryValueEx(HKey, "PD", htypevalue)
                    If Len(htypevalue) > 0 Then
                        ReturnValue = RegSetValueExString(HKey, "PD", 0, REG_SZ, "", 1)
                        ReturnValue = RegCloseKey(HKey)
                    End If
                    'リサーチオプションのアクティブ化を非アクティブに変更 '
                    QuitApp()
                    SetMyApplication()
                Case 101 'Research
                    MyApp.CommandBars.Item("Research").Visible = False
                ' Hides the command bar named by Para1, and the one named by Para2 when that name
                ' is longer than three characters.
                Case 100 'Tables and Borders command bar
                    MyApp.CommandBars.Item(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara1).Visible = False
                    If ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara2.Length > 3 Then
                        MyApp.CommandBars.Item(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara2).Visible = False
                    End If
                ' Delegates to WordControlSub.QuitAppWord.
                Case 105 'Wordアプリケーション 終了
                    WordControlSub.QuitAppWord()
                Case 137
                    QuitApp()
                    SetMyApplication()
                ' GetObject with no path attaches to an instance that is already running; when
                ' none is running it raises an error, which On Error Resume Next skips, so Outlook
                ' stays Nothing and the empty branch is taken.
                Case 102 'Outlook終了
                    Dim Outlook As Object
                    Outlook = GetObject(, "Outlook.Application")
                    If Outlook Is Nothing Then
                        'アクティブなOutlookがない
                    Else
                        Outlook.Application.Quit()
                    End If
                Case 151 'Grid Color
                    MyApp.DisplayGridLines = CType(DisplayGrid, MsoTriState)
                Case 142
                Case 147 '事前チェックの項番を間違えた
                    MyApp.OpenAttachmentsInFullScreen = OpenAttachmentsInFullScreen
                Case 103 'クリップボード終了
                    MyApp.CommandBars.Item("Office Clipboard").Visible = False
                Case 163
                    MyApp.ActivePresentation.ActiveWindow.View.ShowAll = False
                Case 131
                ' Deletes the officeUI file only when it exists, then force-quits PowerPoint and
                ' waits three seconds; nothing happens when the file is missing.
                Case 123 'ファイル削除
                    If FileExist(OfficeUIFile) Then
                        Kill(OfficeUIFile)
                        ForceQuit()
                        WaitSecond(3)
                    End If

                ' Forces the same three proofing values as ResetAllOptions and restarts only if
                ' one had differed. It does not touch the saved fields, so RestoreAllOptions still
                ' restores the values from before ResetAllOptions.
                Case 176 '校正オプション１、、規定値 true
                    Dim SpelOptions As Integer
                    Dim UpperOptions As Integer
                    Dim InternetOptions As Integer
                    SpelOptions = -1
                    If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegProofingTools, "PowerPointSpellingOptions", RegValue) Then
                        If IsNumeric(RegValue) Then SpelOptions = CInt(RegValue)
                    End If
                    If SpelOptions <> 1 Then
                        RegOpenSetValue(HKEY_CURRENT_USER, RegProofingTools, "PowerPointSpellingOptions", REG_DWORD, 1)
                    End If
                    UpperOptions = -1
                    If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegProofingTools, "IgnoreUpperCase", RegValue) Then
                        If IsNumeric(RegValue) Then UpperOptions = CInt(RegValue)
                    End If
                    If UpperOptions <> 0 Then
                        RegOpenSetValue(HKEY_CURRENT_USER, RegProofingTools, "IgnoreUpperCase", REG_DWORD, 0)
                    End If
                    InternetOptions = -1
                    If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegProofingTools, "IgnoreInternetFileAddresses", RegValue) Then
                        If IsNumeric(RegValue) Then InternetOptions = CInt(RegValue)
                    End If
                    If InternetOptions <> 0 Then
                        RegOpenSetValue(HKEY_CURRENT_USER, RegProofingTools, "IgnoreInternetFileAddresses", REG_DWORD, 0)
                    End If
                    If UpperOptions <> 0 Or SpelOptions <> 1 Or InternetOptions <> 0 Then
                        ForceQuit()
                        WaitSecond(3)
                    End If

                ' Codes 177 to 179 apply the same check-and-force pattern to DefaultFormat, the
                ' two auto-recovery values and the toolbar style, force-quitting PowerPoint only
                ' when a value had to change.
                Case 177 '規定の形式、規定値 27
                    Dim FormatOptions As Integer
                    FormatOptions = -1
                    If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegOptions, "DefaultFormat", RegValue) Then
                        If IsNumeric(RegValue) Then FormatOptions = CInt(RegValue)
                    End If
                    If FormatOptions <> 27 Then
                        RegOpenSetValue(HKEY_CURRENT_USER, RegOptions, "DefaultFormat", REG_DWORD, 27)
                        ForceQuit()
                        WaitSecond(3)
                    End If

                Case 178 '自動回復用 OFF, 10 分
                    Dim RecoveryOld As Integer
                    Dim ResAutoMinute As Integer
                    RecoveryOld = -1
                    ResAutoMinute = -1
                    If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegOptions, "SaveAutoRecoveryInfo", RegValue) Then
                        If IsNumeric(RegValue) Then RecoveryOld = CInt(RegValue)
                    End If
                    If RecoveryOld <> 0 Then
                        RegOpenSetValue(HKEY_CURRENT_USER, RegOptions, "SaveAutoRecoveryInfo", REG_DWORD, 0)
                    End If

                    If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegOptions, "FrequencyToSaveAutoRecoveryInfo", RegValue) Then
                        If IsNumeric(RegValue) Then ResAutoMinute = CInt(RegValue)
                    End If
                    If ResAutoMinute <> 10 Then
                        RegOpenSetValue(HKEY_CURRENT_USER, RegOptions, "FrequencyToSaveAutoRecoveryInfo", REG_DWORD, 10)
                    End If
                    If RecoveryOld <> 0 Or ResAutoMinute <> 10 Then
                        ForceQuit()
                        WaitSecond(3)
                    End If
                Case 179 'リボン、規定値 0
                    Dim ToolbarsOptions As Integer
                    ToolbarsOptions = -1
                    If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegToolbars, "QuickAccessToolbarStyle", RegValue) Then
                        If IsNumeric(RegValue) Then ToolbarsOptions = CInt(RegValue)
                    End If
                    If ToolbarsOptions <> 0 Then
                        RegOpenSetValue(HKEY_CURRENT_USER, RegToolbars, "QuickAccessToolbarStyle", REG_DWORD, 0)
                        ForceQuit()
                        WaitSecond(3)
                    End If

                ' Closes every window of class "CabinetWClass", removes up to three package
                ' folders through DeletePresentationPackage, and deletes Para4 to Para6 when each
                ' is longer than five characters.
                Case 180 'プレゼンテーション パッケージを作成する機能
                    CloseWindowByClassName("CabinetWClass")
                    DeletePresentationPackage(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara1)
                    DeletePresentationPackage(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara2)
                    DeletePresentationPackage(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara3)

                    If (ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara4.Length > 5) Then
                        Kill(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara4)
                    End If
                    If (ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara5.Length > 5) Then
                        Kill(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara5)
                    End If

                    If (ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara6.Length > 5) Then
                        Kill(ShikenInfo(BunruiNo, QuestionNo).QuestionInfo(KeepCount).AfterPara6)
                    End If

            End Select
        Next
    End Sub

    ''' <summary>
    ''' Returns True only for a name ending in .htm or .html, in any case, and then deletes the
    ''' whole family. Example: "C:\Docs\Web.HTM" gives the stem "C:\Docs\Web.", so Web.htm,
    ''' Web.html, Web.mht and Web.mhtml are deleted and the folder "C:\Docs\Web.files" is removed.
    ''' When it returns False, the callers delete the file themselves.
    ''' </summary>
    Private Function DeleteAllHtmls(ByRef FileName As String) As Boolean
        On Error Resume Next
        DeleteAllHtmls = False
        If (LCase(Mid(FileName, InStrRev(FileName, ".")))) = ".htm" Or (LCase(Mid(FileName, InStrRev(FileName, ".")))) = ".html" Then
            DeleteAllHtmls = True
            Dim tmpstr As String = Left(FileName, InStrRev(FileName, "."))
            Kill(tmpstr + "htm")
            Kill(tmpstr + "html")
            Kill(tmpstr + "mht")
            Kill(tmpstr + "mhtml")
            Call RemoveFolder(tmpstr + "files", 0)
        End If
    End Function

    ''' <summary>
    ''' Acts only when DirName contains AUTORUN.INF. The inner PresentationPackage folder is emptied
    ''' and removed first, because RmDir needs an empty folder, then the outer folder's files and
    ''' the folder itself; one-second pauses separate each step.
    ''' </summary>
    Private Function DeletePresentationPackage(ByRef DirName As String) As Boolean
        On Error Resume Next
        DeletePresentationPackage = False
        If Not FileExist(DirName & "\AUTORUN.INF") Then Exit Function
        Dim MainFolder As String = DirName & "\"
        Dim TopFolder As String = DirName & "\PresentationPackage\"
        Dim MainDirFiles As String = MainFolder & "*.*"
        Dim TopDirFiles As String = TopFolder & "*.*"
        Kill(TopDirFiles)
        WaitSecond(1)
        RmDir(TopFolder)
        WaitSecond(1)
        Kill(MainDirFiles)
        WaitSecond(1)
        RmDir(MainFolder)
    End Function
    ''' <summary>
    ''' Closes from the highest index down, because closing a presentation shifts the indexes of
    ''' those after it. With three open it closes 3, 2, then 1; an upward loop would skip some.
    ''' </summary>
    Private Sub CloseAllDocuments()
        On Error Resume Next

        Dim counts As Short
        Dim i As Object
        counts = MyApp.Presentations.Count
        If counts > 0 Then
            For i = counts To 1 Step -1
                MyApp.Presentations(i).Close()
            Next
        End If

    End Sub
    Public Function CheckModalDialog() As Boolean
        Dim bJTFlg As Boolean = True


        CheckModalDialog = bJTFlg
    End Function

    Public Sub CloseCommandBarKeisen()
        CloseCommandBar("Tables and Borders")
    End Sub

    ''' <summary>
    ''' The bar is looked up by name and hidden only if visible. A failing lookup has no handler
    ''' here and goes to the caller; EveUserOperation and EveCheckQuestion ignore it with On Error
    ''' Resume Next, while CloseCommandBarKeisen has no handler.
    ''' </summary>
    Public Sub CloseCommandBar(ByRef title As String)
        If MyApp.CommandBars.Item(title) Is Nothing Then
        Else
            If MyApp.CommandBars.Item(title).Visible Then
                MyApp.CommandBars.Item(title).Visible = False
            End If
        End If
    End Sub
    Public Sub basAnswerMaeSyori()
    End Sub

    Public Function CheckOLEServerDummy() As Boolean
        Dim bJTFlg As Boolean
        Dim Na As Integer
        Na = MyApp.Windows.Count
    End Function

    ''' <summary>
    ''' The name joins the current minute and millisecond without padding, so at 10:05 with 42
    ''' milliseconds it is "mcastemp542.xml" in Documents.
    ''' </summary>
    Public Function GetXMLTempFileName() As String
        Dim now As DateTime = DateTime.Now
        GetXMLTempFileName = GetFolderPath(FolderType.Document) & "\mcastemp" & now.Minute.ToString & now.Millisecond.ToString & ".xml"
    End Function

    ''' <summary>
    ''' The wildcard removes every file in Documents whose name begins with "mcastemp", whichever
    ''' code created it.
    ''' </summary>
    Public Sub DeleteXMLTempFile()
        Dim XMLTempFiles As String = GetFolderPath(FolderType.Document) & "\mcastemp" & "*.*"
        If FileExist(XMLTempFiles) Then
            Kill(XMLTempFiles)
        End If
    End Sub

    Public Sub Disable_Control()
        For i As Short = 2 To 9
        Next
    End Sub
    Public Sub RestoreSystemMenu()
    End Sub

    ''' <summary>
    ''' In Visual Basic, Not binds tighter than And, so both bits are cleared: a style of
    ''' &amp;H11000000 (visible and maximized) becomes &amp;H10000000. SetWindowLong returns the
    ''' previous style into OldStyles, and that value is not used further.
    ''' </summary>
    Public Sub WindowsNormalize()

        Dim OldStyles As Integer
        gHW = FindWindow(ParentClassName, vbNullString)

        'ポインタからウィンドウスタイルを取得する
        OldStyles = GetWindowLong(gHW, GWL_STYLE)
        OldStyles = OldStyles And Not WS_MAXIMIZE And Not WS_MINIMIZE
        OldStyles = SetWindowLong(gHW, GWL_STYLE, OldStyles)
    End Sub

    Public Sub WindowsVisible()

        Dim OldStyles As Integer
        gHW = FindWindow(ParentClassName, vbNullString)

        'ポインタからウィンドウスタイルを取得する
        OldStyles = GetWindowLong(gHW, GWL_STYLE)
        ' Or adds the WS_VISIBLE bit and leaves the other style bits unchanged.
        OldStyles = OldStyles Or WS_VISIBLE
        OldStyles = SetWindowLong(gHW, GWL_STYLE, OldStyles)
    End Sub

    Public Sub WindowsInVisible()
        Dim OldStyles As Integer
        gHW = FindWindow(ParentClassName, vbNullString)

        'ポインタからウィンドウスタイルを取得する
        OldStyles = GetWindowLong(gHW, GWL_STYLE)
        ' And Not removes the WS_VISIBLE bit and leaves the other style bits unchanged.
        OldStyles = OldStyles And Not WS_VISIBLE
        OldStyles = SetWindowLong(gHW, GWL_STYLE, OldStyles)

    End Sub

    ''' <summary>
    ''' Sets the minimized state only when PowerPoint is not already minimized; MyAppWindowsMinimize
    ''' below sets it unconditionally and then activates the application.
    ''' </summary>
    Public Sub WindowsMinimize()
        If MyApp.WindowState <> PowerPoint.PpWindowState.ppWindowMinimized Then
            MyApp.WindowState = PowerPoint.PpWindowState.ppWindowMinimized
        End If
    End Sub

    Public Sub MyAppWindowsMinimize()
        MyApp.WindowState = PowerPoint.PpWindowState.ppWindowMinimized
        MyApp.Activate()
    End Sub

    Public Sub HideMinimizeAndMaximizeButtons()
    End Sub

    Public Sub RestoreMinimizeAndMaximizeButtons()
    End Sub

    Public Sub Hook()

    End Sub

    ''' <summary>
    ''' Writes lpPrevWndProc back as gHW's window procedure; Ret receives the procedure address that
    ''' is replaced.
    ''' </summary>
    Public Sub Unhook()

        Dim Ret As Integer
        'ウィンドウのサイズのサブクラス解除

        Ret = SetWindowLong(gHW, GWL_WNDPROC, lpPrevWndProc)

    End Sub

    ' ウィンドウサイズ制限
    Public Function WindowProc(ByVal hw As Integer, ByVal uMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

        Dim mmi As MINMAXINFO

        ' For WM_GETMINMAXINFO the structure at lParam is read, its tracking limits are set so
        ' dragging cannot make the window smaller than 200 × 200 or larger than 500 × 500 pixels,
        ' it is written back, and DefWindowProc is called; every other message goes to
        ' lpPrevWndProc.
        Select Case uMsg
            Case WM_GETMINMAXINFO 'WM_GETMINMAXINFOメッセージが送られてきている場合

                'lParamの中にはMINMAXINFO構造体へのポインタが入っているので、MINMAXINFO型にキャストする
                'WM_SIZINGな動きを制限
                CopyMemoryToMinMaxInfo(mmi, lParam, Len(mmi))
                mmi.ptMinTrackSize.X = 200 'ウィンドウの最小幅
                mmi.ptMinTrackSize.Y = 200
                mmi.ptMaxTrackSize.X = 500      'ウィンドウの最大幅
                mmi.ptMaxTrackSize.Y = 500
                CopyMemoryFromMinMaxInfo(lParam, mmi, Len(mmi))
                WindowProc = DefWindowProc(hw, uMsg, wParam, lParam)        'デフォルトのウィンドウプロシージャに処理を渡す
            Case Else
                WindowProc = CallWindowProc(lpPrevWndProc, hw, uMsg, wParam, lParam)
        End Select

    End Function
    ''' <summary>
    ''' When the conditional-compilation constant Prefix equals "Appreciation", this sub and the
    ''' Output* subs below return at once; otherwise bGamen is always True, so its check never
    ''' exits.
    ''' </summary>
    Public Sub OutputCommandBars()
#If Prefix = "Appreciation" Then
        Exit Sub
#End If
        Dim bGamen As Boolean
        bGamen = True
        If (bGamen = False) Then
            Exit Sub
        End If
        On Error Resume Next

        Dim iCount As Integer
        For iCount = 1 To MyApp.CommandBars.Count
            If bGamen Or MyApp.CommandBars.Item(iCount).Visible Then
            End If
        Next

    End Sub
    Public Sub OutputDialogsTasks()
#If Prefix = "Appreciation" Then
        Exit Sub
#End If
        Dim bGamen As Boolean
        bGamen = True
        If (bGamen = False) Then
            Exit Sub
        End If
        On Error Resume Next

        Dim iCount As Integer
        For iCount = 1 To MyApp.Application.Dialogs.Count
            If MyApp.Dialogs(iCount).Visible Then
            End If
        Next

    End Sub
    ''' <summary>
    ''' Loops over the active presentation's built-in and custom document properties, customer data,
    ''' custom XML parts and document inspectors in that order, with On Error Resume Next covering a
    ''' missing active presentation.
    ''' </summary>
    Public Sub OutputDocumentProperties()
#If Prefix = "Appreciation" Then
        Exit Sub
#End If
        Dim bGamen As Boolean
        bGamen = True
        If (bGamen = False) Then
            Exit Sub
        End If
        On Error Resume Next

        Dim iCount As Integer

        Dim iLen As Integer


        For iCount = 1 To MyApp.ActivePresentation.BuiltInDocumentProperties.Count

        Next


        For iCount = 1 To MyApp.ActivePresentation.CustomDocumentProperties.Count

        Next

        For iCount = 1 To MyApp.ActivePresentation.CustomerData.Count

        Next

        For iCount = 1 To MyApp.ActivePresentation.CustomXMLParts.Count

        Next

        For iCount = 1 To MyApp.ActivePresentation.DocumentInspectors.Count

        Next
    End Sub
    Public Sub OutputDocumentStyles()
#If Prefix = "Appreciation" Then
        Exit Sub
#End If
        Dim bGamen As Boolean
        bGamen = True
        If (bGamen = False) Then
            Exit Sub
        End If

        On Error Resume Next

        Dim iCount As Integer
        For iCount = 1 To MyApp.ActivePresentation.Styles.Count

        Next

    End Sub

    ''' <summary>
    ''' Compiles to an immediate return when Prefix equals "Appreciation", and has no other
    ''' statements.
    ''' </summary>
    Public Sub OutputCOMAddIns()
#If Prefix = "Appreciation" Then
        Exit Sub
#End If

    End Sub
End Module
