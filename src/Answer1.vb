Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop

Module Answer1


    'Check the Question 1 Answer
    Public Function CheckQ1(ByVal QuestionIndex As Int16) As Boolean
        '-------------------------------------------------
        'Prepare the Operation Environment
        'Prepare the pptx File
        'Start PowerPoint APP
        'Open pptx File (Need PowerPointControl)
        '-------------------------------------------------
        'Check the operation result

        '-------------------------------------------------

        QuestionIndex = QuestionIndex + 1 ' Due to Array Subscript Start from 0

        ' QuestionIndex is passed ByVal, so the increment above changes only the local copy. Index
        ' 0 selects Case 1. Each check leaves its result in Q1, which is returned after the Select.
        Q1 = False
        Select Case QuestionIndex
            Case 1
                'Question 1 Sample
                CheckQ1 = CheckQ101()
            Case 2
                'Question 2 Check Answer
                CheckQ1 = CheckQ102()
            Case 3
                'Question 3 Check Answer
                CheckQ1 = CheckQ103()
            Case 4
                'Question 4 Check Answer
                CheckQ1 = CheckQ104()
            Case 5
                'Question 5 Check Answer
                CheckQ1 = CheckQ105()
            Case 6
                'Question 6 Check Answer
                CheckQ1 = CheckQ106()
            Case 7
                'Question 7 Check Answer
                CheckQ1 = CheckQ107()
            Case 8
                'Question 8 Check Answer
                CheckQ1 = CheckQ108()
            Case 9
                'Question 9 Check Answer
                CheckQ1 = CheckQ109()
            Case 10
                'Question 10 Check Answer
                CheckQ1 = CheckQ110()
            Case 11
                'Question 11 Check Answer
                CheckQ1 = CheckQ111()
            Case 12
                'Question 12 Check Answer
                CheckQ1 = CheckQ112()
            Case 13
                'Question 13 Check Answer
                CheckQ1 = CheckQ113()
            Case 14
                'Question 14 Check Answer
                CheckQ1 = CheckQ114()
            Case 15
                'Question 15 Check Answer
                CheckQ1 = CheckQ115()
            Case 16
                'Question 16 Check Answer
                CheckQ1 = CheckQ116()
            Case 17
                'Question 17 Check Answer
                CheckQ1 = CheckQ117()
            Case 18
                'Question 18 Check Answer
                CheckQ1 = CheckQ118()
            Case 19
                'Question 19 Check Answer
                CheckQ1 = CheckQ119()
            Case 20
                'Question 20 Check Answer
                CheckQ1 = CheckQ120()
            Case 21
                'Question 21 Check Answer
                CheckQ1 = CheckQ121()
            Case 22
                'Question 22 Check Answer
                CheckQ1 = CheckQ122()
            Case 23
                'Question 23 Check Answer
                CheckQ1 = CheckQ123()
            Case 24
                'Question 24 Check Answer
                CheckQ1 = CheckQ124()
            Case 25
                'Question 25 Check Answer
                CheckQ1 = CheckQ125()
            Case 26
                'Question 26 Check Answer
                CheckQ1 = CheckQ126()
            Case 27
                'Question 27 Check Answer
                CheckQ1 = CheckQ127()
            Case 28
                'Question 28 Check Answer
                CheckQ1 = CheckQ128()
            Case 29
                'Question 29 Check Answer
                CheckQ1 = CheckQ129()
            Case 30
                'Question 30 Check Answer
                CheckQ1 = CheckQ130()
            Case 31
                'Question 31 Check Answer
                CheckQ1 = CheckQ131()
            Case 32
                'Question 32 Check Answer
                CheckQ1 = CheckQ132()
            Case 33
                'Question 33 Check Answer
                CheckQ1 = CheckQ133()
            Case 34
                'Question 34 Check Answer
                CheckQ1 = CheckQ134()
            Case 35
                'Question 35 Check Answer
                CheckQ1 = CheckQ135()
            Case 36
                'Question 36 Check Answer
                CheckQ1 = CheckQ136()
            Case 37
                'Question 37 Check Answer
                CheckQ1 = CheckQ137()
            Case 38
                'Question 38 Check Answer
                CheckQ1 = CheckQ138()
            Case 39
                'Question 39 Check Answer
                CheckQ1 = CheckQ139()
            Case 40
                'Question 40 Check Answer
                CheckQ1 = CheckQ140()

            ' An index outside 1 to 40 runs no check, so Q1 stays False.
            Case Else
        End Select
        CheckQ1 = Q1
    End Function


    Private Function CheckQ101() As Boolean

        'This is a question sample.
        'If the check condition is met, then Q1 is true, Not meet, then Q1 is false
        'If you want use the answer list the find the answer value,Pls use:
        '    ReadElementTextFileKeyword(TrialfileName, ElementName, SubstringNumber) to find some line in the file
        '        Arguments:
        '        TrialfileName ；the file name
        '        ElementName   : find the specified value
        '        SubstringNumber : find the specific element in answer list, default is 1.
        '    ReadLineTextFileKeyword(TrialfileName, KeyWord, LineNumber) read the file line
        '        Arguments:
        '        TrialfileName : file name
        '        KeyWord                       : specified value, return the line
        '        LineNumber               : the index of the return value in the answer list, default value is 1.
        'Q1 is a BOOLEAN type； end of answer check, need return the result
        'declare the Q1

        On Error Resume Next
        ' On Error Resume Next swallows every failing COM call. When the condition of a single-line
        ' If throws (for example on a missing slide or shape), execution resumes inside its Then
        ' part, so Q1 = False runs and the check fails.
        Q1 = True

        'Use the PPTControl.vb defined macro function to minimize the operation windows

        Call PPTControl.WindowsMinimize()

        'Operation for PPTX File
        'Delete the Slide 6, 5, 4, 2 and slide 1
        MyApp.ActivePresentation.Slides(6).Delete()
        ' Slides are deleted from the highest index down, starting with slide 6 above, so each
        ' deletion leaves the lower indexes still to be deleted in place. Deleting 1 first would
        ' shift 6 to 5 and remove the wrong slides.
        MyApp.ActivePresentation.Slides(5).Delete()
        MyApp.ActivePresentation.Slides(4).Delete()
        MyApp.ActivePresentation.Slides(2).Delete()
        MyApp.ActivePresentation.Slides(1).Delete()

        'Save the presentation as a temporary file to check the chart title
        Dim XMLFileName As String
        ' The deletions are made before SaveAs, and SaveAs rebinds the active presentation to the
        ' temporary path. The learner's file on disk keeps its last saved state, and every later
        ' change in this function lands on the temporary copy.
        XMLFileName = GetXMLTempFileName()
        'Save the presentation with the default file type
        'Arguments:
        ' XMLFileName : the saved file name
        ' ppSaveAsDefault : the saved file type
        ' MsoTriState.msoTriStateMixed : default setting for embedding TrueType fonts
        MyApp.ActivePresentation.SaveAs(XMLFileName, PowerPoint.PpSaveAsFileType.ppSaveAsDefault, Microsoft.Office.Core.MsoTriState.msoTriStateMixed)

        Dim TitleString As String
        ' Only the first c:title element in the saved file is read, since the SubstringNumber
        ' default is 1. Which chart's title that is depends on the slides removed above.
        TitleString = ReadElementTextFileKeyword(XMLFileName, "c:title")

        If TitleString.IndexOf("a:gradFill") < 0 Then
            Q1 = False
        End If
        If TitleString.IndexOf("<a:lin ang=""5400000"" scaled=""1""/>") < 0 Then
            Q1 = False
        End If

        'Close the file and end the operation

        MyApp.ActivePresentation.Close()
        Exit Function
    End Function

    Private Function CheckQ102() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        Dim TrialObject As Object
        ' TrialObject is typed as Object, so the property names below are resolved at run time. A
        ' misspelt member fails only when this check runs.
        TrialObject = MyApp.ActivePresentation.Slides(1).Shapes(1)

        'Check the Text Reflection
        If (TrialObject.TextFrame2.TextRange.Font.Reflection.Type <> MsoReflectionType.msoReflectionType5) Then Q1 = False

        'Check the Reflection Offset value
        If ValueCheckWithError(TrialObject.TextFrame2.TextRange.Font.Reflection.Offset, 2.36196852, 0.01) = False Then Q1 = False

        If TrialObject.TextFrame2.TextRange.Font.Shadow.Visible <> MsoTriState.msoFalse Then Q1 = False

        Exit Function
    End Function

    Private Function CheckQ103() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        Dim TrialObject As Object
        TrialObject = MyApp.ActivePresentation.Slides(1).Shapes(1)

        'Check the group item count is 11 
        If TrialObject.GroupItems.Count <> 11 Then Q1 = False

        'Check the Name value
        If TrialObject.GroupItems(11).TextFrame.TextRange.Text <> "山田太郎" Then Q1 = False

        'Check the Picture Group items Left position is Less the TextGroup items left 
        If TrialObject.GroupItems(11).Left > TrialObject.GroupItems(10).Left Then Q1 = False

        ' Item 11 must sit fully below item 10. For example, if item 10 has Top 200 and Height 50,
        ' item 11 needs Top 250 or more.
        If (TrialObject.GroupItems(11).Top < TrialObject.GroupItems(10).Top + TrialObject.GroupItems(10).Height) Then Q1 = False

        'Check the position

        If ValueCheckWithError(TrialObject.GroupItems(11).Left, 350, 50) = False Then Q1 = False
        If ValueCheckWithError(TrialObject.GroupItems(11).Top, 315, 50) = False Then Q1 = False

        Exit Function
    End Function

    Private Function CheckQ104() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        Dim Index As Integer

        On Error Resume Next
        Q1 = True

        Dim TrialObject As Object
        TrialObject = MyApp.ActivePresentation.Slides(2).Shapes(1)

        'Check the Shapes(6~9) Top and Height equal the Shapes(5) Top and Height
        For Index = 6 To 9
            ' Shapes 6 to 9 must each match shape 5's Top and Height within 1 point. Every shape
            ' is compared, and the loop does not stop at the first mismatch.
            If ValueCheckWithError(MyApp.ActivePresentation.Slides(2).Shapes(5).Top, MyApp.ActivePresentation.Slides(2).Shapes(Index).Top, 1) = False Then Q1 = False
            If ValueCheckWithError(MyApp.ActivePresentation.Slides(2).Shapes(5).Height, MyApp.ActivePresentation.Slides(2).Shapes(Index).Height, 1) = False Then Q1 = False
        Next

        'Check the position of the shapes 5, 9 and 4
        If ValueCheckWithError(MyApp.ActivePresentation.Slides(2).Shapes(5).Top, 433.12, 5) = False Then Q1 = False
        If ValueCheckWithError(MyApp.ActivePresentation.Slides(2).Shapes(5).Left, 191.2, 5) = False Then Q1 = False
        If ValueCheckWithError(MyApp.ActivePresentation.Slides(2).Shapes(9).Left, 469.688, 5) = False Then Q1 = False

        If ValueCheckWithError(MyApp.ActivePresentation.Slides(2).Shapes(4).Left, 56.2478752, 5) = False Then Q1 = False
        If ValueCheckWithError(MyApp.ActivePresentation.Slides(2).Shapes(4).Top, 442.5, 2) = False Then Q1 = False

        Exit Function
    End Function

    Private Function CheckQ105() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        ' True converts to -1, the same value as msoTrue, so this comparison and the later `<>
        ' True` tests against MsoTriState properties pass only on msoTrue.
        If MyApp.ActivePresentation.DisplayComments <> True Then Q1 = False

        Exit Function
    End Function


    Private Function CheckQ106() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        ' The title checks run only when the count is exactly 8, so with fewer slides no index
        ' past the end is read.
        If MyApp.ActivePresentation.Slides.Count <> 8 Then
            Q1 = False
        Else
            Dim SlideTitle1 As String
            Dim SlideTitle2 As String
            Dim SlideTitle3 As String
            Dim SlideTitle4 As String
            Dim SlideTitle5 As String
            Dim SlideTitle6 As String

            SlideTitle1 = "コンセプト"
            SlideTitle2 = "市場分析"
            SlideTitle3 = "競合上の優位性"
            SlideTitle4 = "マーケティング戦略（1）"
            SlideTitle5 = "マーケティング戦略（2）"
            SlideTitle6 = "長期事業計画"

            'Check the Title3 is Concept 
            If MyApp.ActivePresentation.Slides(3).Shapes(1).TextFrame.TextRange.Text.IndexOf(SlideTitle1) < 0 Then Q1 = False

            'Check the Title4 is Market analysis
            If MyApp.ActivePresentation.Slides(4).Shapes(1).TextFrame.TextRange.Text.IndexOf(SlideTitle2) < 0 Then Q1 = False

            'Check the Title5 is Competition
            If MyApp.ActivePresentation.Slides(5).Shapes(1).TextFrame.TextRange.Text.IndexOf(SlideTitle3) < 0 Then Q1 = False

            'Check the Title6 is Marketing Strategy (1)
            If MyApp.ActivePresentation.Slides(6).Shapes(1).TextFrame.TextRange.Text.IndexOf(SlideTitle4) < 0 Then Q1 = False

            'Check the Title7 is Marketing Strategy (2)
            If MyApp.ActivePresentation.Slides(7).Shapes(1).TextFrame.TextRange.Text.IndexOf(SlideTitle5) < 0 Then Q1 = False

            'Check the Title8 is Long-term plan
            If MyApp.ActivePresentation.Slides(8).Shapes(1).TextFrame.TextRange.Text.IndexOf(SlideTitle6) < 0 Then Q1 = False

        End If
        Exit Function
    End Function


    Private Function CheckQ107() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        Dim i, j As Short
        ' Every cell of the 4 by 3 grid must pass all three checks. One bad cell fails the
        ' question, and the loop still reads the rest.
        For i = 1 To 4
            For j = 1 To 3
                If MyApp.ActivePresentation.Slides(9).Shapes(2).Table.Rows(i).Cells(j).Shape.TextFrame.VerticalAnchor <> Microsoft.Office.Core.MsoVerticalAnchor.msoAnchorMiddle Then Q1 = False
                If MyApp.ActivePresentation.Slides(9).Shapes(2).Table.Rows(i).Cells(j).Shape.TextFrame.TextRange.ParagraphFormat.Alignment <> PowerPoint.PpParagraphAlignment.ppAlignLeft Then Q1 = False
                If MyApp.ActivePresentation.Slides(9).Shapes(2).Table.Rows(i).Cells(j).Shape.TextFrame.HorizontalAnchor <> Microsoft.Office.Core.MsoHorizontalAnchor.msoAnchorNone Then Q1 = False
            Next
        Next
        Exit Function
    End Function

    Private Function CheckQ108() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        Dim TrialObject As Object
        TrialObject = MyApp.ActivePresentation.Slides(1).Shapes(3)

        'Verify the Fill is a tiled texture
        If TrialObject.Fill.Visible <> True Then Q1 = False
        If TrialObject.Fill.Type <> Microsoft.Office.Core.MsoFillType.msoFillTextured Then Q1 = False
        If TrialObject.Fill.TextureType <> Microsoft.Office.Core.MsoTextureType.msoTextureTypeMixed Then Q1 = False
        If TrialObject.Fill.TextureTile <> Microsoft.Office.Core.MsoTriState.msoTrue Then Q1 = False
        If TrialObject.Fill.PresetTexture <> Microsoft.Office.Core.MsoPresetTexture.msoPresetTextureMixed Then Q1 = False

        Exit Function
    End Function


    Private Function CheckQ109() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Check Slide 3 Animation has 2 effect
        If MyApp.ActivePresentation.Slides(3).TimeLine.MainSequence.Count <> 2 Then Q1 = False

        'Check the first effect object is text ,content is "ライフプラニング概要"
        If MyApp.ActivePresentation.Slides(3).TimeLine.MainSequence.Item(1).DisplayName <> "ライフプラニング概要" Then Q1 = False

        'Check the effect direction is Left, effect value is 4
        If MyApp.ActivePresentation.Slides(3).TimeLine.MainSequence.Item(1).EffectParameters.Direction <> 4 Then Q1 = False

        Exit Function
    End Function

    Private Function CheckQ110() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True


        Dim trialvalue As Short
        Dim TitleArray() As String = {"コアラに関するクイズ", "質問 1", "質問 2", "質問 3", "質問 4", "解答"}

        ' The slide sorter view check after this block runs even when the slide count is wrong.
        If MyApp.ActivePresentation.Slides.Count <> 6 Then
            Q1 = False
        Else
            For trialvalue = 1 To 6
                ' The first slide's title is in shape 2 and every other slide's title is in shape
                ' 1. TitleArray is zero-based, hence trialvalue - 1.
                If trialvalue = 1 Then
                    'Check the First Slide
                    If MyApp.ActivePresentation.Slides(trialvalue).Shapes(2).TextFrame.TextRange.Text.IndexOf(TitleArray(trialvalue - 1)) < 0 Then Q1 = False
                Else
                    If MyApp.ActivePresentation.Slides(trialvalue).Shapes(1).TextFrame.TextRange.Text.IndexOf(TitleArray(trialvalue - 1)) < 0 Then Q1 = False
                End If
            Next
        End If


        'Check the Slide Sorter View
        If MyApp.ActivePresentation.Windows.Item(1).View.Type <> PowerPoint.PpViewType.ppViewSlideSorter Then Q1 = False

        Exit Function
    End Function


    Private Function CheckQ111() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Check the Slide 3 Shape 3 have the Chart 
        If MyApp.ActivePresentation.Slides(3).Shapes(3).HasChart <> True Then
            Q1 = False
        Else
            'Call the Windows Minimize
            Call WindowsMinimize()

            'Delete the Slide 4
            MyApp.ActivePresentation.Slides(4).Delete()

            'Save the file and open in Text File
            Dim XMLFileName As String
            ' Deleting slide 4 does not renumber slide 3, so the Chart reads below still address
            ' the graded chart. After SaveAs the deletion lives only in the temporary copy.
            XMLFileName = GetXMLTempFileName()

            'Save the file as a temporary file 
            MyApp.ActivePresentation.SaveAs(XMLFileName, PowerPoint.PpSaveAsFileType.ppSaveAsDefault, Microsoft.Office.Core.MsoTriState.msoTriStateMixed)

            'Using Function to find the Match Value
            '
            'Read the FIle
            'Find the specified String
            '
            Dim ReadString As String
            ReadString = ReadLineTextFileKeyword(XMLFileName, "<c:chartSpace xmlns:c=""http://schemas.openxmlformats.org/drawingml/2006/chart""")
            'Check the data labels are not deleted
            If ReadString.IndexOf("<c:dLbls><c:delete val=""1""/></c:dLbls>") > 0 Then Q1 = False

            'Show Lead Line
            Dim TrialString As String
            ' The search for a second occurrence starts 20 characters past the first match, inside
            ' this 28-character tag. The first match is therefore skipped, and a second
            ' showLeaderLines tag must exist.
            TrialString = "<c:showLeaderLines val=""1""/>"

            'Find the second occurrence of TrialString
            If ReadString.IndexOf(TrialString, ReadString.IndexOf(TrialString) + 20) < 0 Then Q1 = False

            'Check the Chart is Doughnut 
            If MyApp.ActivePresentation.Slides(3).Shapes(3).Chart.ChartType <> -4120 Then Q1 = False

            'Check the Chart is ChartStyle26
            If MyApp.ActivePresentation.Slides(3).Shapes(3).Chart.ChartStyle <> 26 Then Q1 = False

            'Check the Chart have the Legend
            If MyApp.ActivePresentation.Slides(3).Shapes(3).Chart.HasLegend <> True Then Q1 = False

            'Check the Chart not Have the TItle
            If MyApp.ActivePresentation.Slides(3).Shapes(3).Chart.HasTitle <> False Then Q1 = False
        End If
        Exit Function
    End Function

    Private Function CheckQ112() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        Dim TrialObject As Object
        TrialObject = MyApp.ActivePresentation.Slides(3).Shapes(1)

        'Check the text shape fill is visible
        If MyApp.ActivePresentation.Slides(3).Shapes(1).Fill.Visible <> True Then Q1 = False

        'Check the text fill is a preset gradient
        If TrialObject.Fill.Type <> MsoFillType.msoFillGradient Then Q1 = False
        If TrialObject.Fill.PresetGradientType <> MsoPresetGradientType.msoGradientDaybreak Then Q1 = False
        'From Corner
        If TrialObject.Fill.GradientStyle <> MsoGradientStyle.msoGradientFromCorner Then Q1 = False

        'Check the picture not using the solod fill and Gradient Fill
        If MyApp.ActivePresentation.Slides(3).Shapes(2).Fill.Visible <> MsoTriState.msoFalse Then Q1 = False
        ' Shapes 2 and 3 must have no fill at all, while shape 1 keeps the gradient checked above.
        If MyApp.ActivePresentation.Slides(3).Shapes(3).Fill.Visible <> MsoTriState.msoFalse Then Q1 = False

        Exit Function
    End Function

    Private Function CheckQ113() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True


        Dim TrialValue As Object = ""
        Dim IsAutoCorrect As Boolean = False
        Dim IsIgnoreInternet As Boolean = False

        'Using RegOpenQueryValue to get the regitry HKEY_CURRENT_USER value
        'RegProofingTools field InputPath
        'Value name IgnoreInternetFileAddresses Register Value 1
        '           PowerPointSpellingOptions Register Value 4

        If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegProofingTools, "PowerPointSpellingOptions", TrialValue) Then
            If IsNumeric(TrialValue) = True Then
                ' This tests bit value 4 of the stored number. For example, 6 And 4 = 4 passes and
                ' 3 And 4 = 0 fails; other bits are ignored.
                If 4 = (TrialValue And 4) Then
                    IsAutoCorrect = True
                End If
            End If
        End If

        ' TrialValue is reused from the first read. It is only judged when this second query
        ' returns 0, so a leftover value from the first read is never tested here.
        If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegProofingTools, "IgnoreInternetFileAddresses", TrialValue) Then
            If IsNumeric(TrialValue) = True Then
                If TrialValue = 1 Then
                    IsIgnoreInternet = True
                End If
            End If
        End If

        ' Both settings are required; either one missing fails the question.
        If IsAutoCorrect = False Or IsIgnoreInternet = False Then Q1 = False

        Exit Function
    End Function


    Private Function CheckQ114() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Check the Media is Auto Play
        If MyApp.ActivePresentation.Slides(1).Shapes(9).AnimationSettings.PlaySettings.PlayOnEntry <> True Then Q1 = False
        'check Hide When not playing

        If MyApp.ActivePresentation.Slides(1).Shapes(9).AnimationSettings.PlaySettings.HideWhileNotPlaying <> True Then Q1 = False
        'Check the Loop Untill Stopped

        If MyApp.ActivePresentation.Slides(1).Shapes(9).AnimationSettings.PlaySettings.LoopUntilStopped <> MsoTriState.msoFalse Then Q1 = False
        'Check the Rewind Movie when not playing

        If MyApp.ActivePresentation.Slides(1).Shapes(9).AnimationSettings.PlaySettings.RewindMovie <> MsoTriState.msoFalse Then Q1 = False


        Exit Function
    End Function


    Private Function CheckQ115() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Check the chart data label is Check the Category Name,percentage, and Show the Leadline

        If MyApp.ActivePresentation.Slides(3).Shapes(2).Chart.HasLegend = True Then
            Q1 = False
            ' When a legend is present the function returns before any save, so no temporary file
            ' is written for this question.
            Exit Function
        Else
            'Call the Windows Minimize
            Call WindowsMinimize()

            'Save the file and open in Text File
            Dim XMLFileName As String
            XMLFileName = GetXMLTempFileName()

            'Save the file as a temporary file 
            MyApp.ActivePresentation.SaveAs(XMLFileName, PowerPoint.PpSaveAsFileType.ppSaveAsDefault, Microsoft.Office.Core.MsoTriState.msoTriStateMixed)

            'Using Function to find the Match Value
            'If Use the Direct Find value, can use IndexOf.
            'But Blank Spaces also needs to be verified. Better to find the value.

            Dim ReadString As String
            ReadString = ReadLineTextFileKeyword(XMLFileName, "<c:chartSpace xmlns:c=""http://schemas.openxmlformats.org/drawingml/2006/chart""")
            ' Each flag only has to appear somewhere in the chart line. None of them is tied to a
            ' particular series.
            If ReadString.IndexOf("<c:showPercent val=""1""/>") < 0 Then Q1 = False
            If ReadString.IndexOf("<c:showCatName val=""1""/>") < 0 Then Q1 = False
            If ReadString.IndexOf("<c:showLeaderLines val=""1""/>") < 0 Then Q1 = False
        End If

        Exit Function
    End Function

    Private Function CheckQ116() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Check the trigger is After Previous
        If MyApp.ActivePresentation.Slides(3).TimeLine.MainSequence.Item(3).Timing.TriggerType <> PowerPoint.MsoAnimTriggerType.msoAnimTriggerAfterPrevious Then Q1 = False
        ' The order of these reads does not matter, since each line can only set Q1 to False.
        If MyApp.ActivePresentation.Slides(3).TimeLine.MainSequence.Count <> 3 Then Q1 = False

        'Check the effect is not exit effect
        If MyApp.ActivePresentation.Slides(3).TimeLine.MainSequence.Item(3).Exit <> MsoTriState.msoFalse Then Q1 = False

        'Check the effect object is picture placeholder 6
        If MyApp.ActivePresentation.Slides(3).TimeLine.MainSequence.Item(3).Shape.Name.IndexOf("図プレースホルダ 6") < 0 Then Q1 = False

        'Check the Effect Type is 21
        If MyApp.ActivePresentation.Slides(3).TimeLine.MainSequence.Item(3).EffectType <> PowerPoint.MsoAnimEffect.msoAnimEffectWheel Then Q1 = False

        Exit Function
    End Function

    Private Function CheckQ117() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Only have the Title and Smartart
        'Only have 2 shape
        If MyApp.ActivePresentation.Slides(2).Shapes.Count <> 2 Then Q1 = False

        'Check the SmartArt is Shape type 14
        If MyApp.ActivePresentation.Slides(2).Shapes(2).Type <> 14 Then Q1 = False

        'HasSmartArt
        If MyApp.ActivePresentation.Slides(2).Shapes(2).HasSmartArt <> True Then Q1 = False

        'Vertical Bullet List
        If MyApp.ActivePresentation.Slides(2).Shapes(2).SmartArt.Layout.Name <> "縦方向箇条書きリスト" Then Q1 = False
        'Node Count 
        If MyApp.ActivePresentation.Slides(2).Shapes(2).SmartArt.Nodes.Count <> 3 Then Q1 = False

        'Check the Text 
        Dim text1 As String
        Dim text2 As String
        Dim text3 As String
        text1 = "弊社のアドバイザーが、お客様のライフプラン見直しのお手伝いをいたします。"
        text2 = "当社の生命保険にご加入済みの方が対象です。"
        text3 = "料金は無料です。"

        If MyApp.ActivePresentation.Slides(2).Shapes(2).SmartArt.Nodes.Item(1).TextFrame2.TextRange.Text.IndexOf(text1) < 0 Then Q1 = False
        If MyApp.ActivePresentation.Slides(2).Shapes(2).SmartArt.Nodes.Item(2).TextFrame2.TextRange.Text.IndexOf(text2) < 0 Then Q1 = False
        If MyApp.ActivePresentation.Slides(2).Shapes(2).SmartArt.Nodes.Item(3).TextFrame2.TextRange.Text.IndexOf(text3) < 0 Then Q1 = False

        Exit Function
    End Function

    Private Function CheckQ118() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        ' Brightness and contrast must both be 0.7, with an allowed error of 0.01 passed as the
        ' third argument.
        If ValueCheckWithError(MyApp.ActivePresentation.Slides(6).Shapes(3).PictureFormat.Brightness, 0.7, 0.01) = False Then Q1 = False
        If ValueCheckWithError(MyApp.ActivePresentation.Slides(6).Shapes(3).PictureFormat.Contrast, 0.7, 0.01) = False Then Q1 = False

        Exit Function
    End Function


    Private Function CheckQ119() As Boolean


        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Call the Windows Minimize
        Call WindowsMinimize()

        'Save the file 
        MyApp.ActivePresentation.Save()

        'Get the FileName File Size
        'Check if larger than 1MB
        Dim lenth As Int32
        lenth = Get_File_Size(MyApp.ActivePresentation.FullName)
        ' When the file is under 1,000,000 bytes the function returns here, so the deletions and
        ' second save never happen.
        If lenth < 1000000 Then
            Q1 = False
            Exit Function
        End If

        'Delete Slide 9-3 and Slide 1
        'Save the file
        Dim i As Short
        For i = 9 To 3 Step -1
            MyApp.ActivePresentation.Slides(i).Delete()
        Next i
        MyApp.ActivePresentation.Slides(1).Delete()


        ' Save writes to the presentation's own path, so the deleted slides are gone from the
        ' learner's file after this line. The size read below is of that same file.
        MyApp.ActivePresentation.Save()

        Dim LastLength As Int32
        LastLength = Get_File_Size(MyApp.ActivePresentation.FullName)

        'Check the File is less 200KB
        If LastLength > 200000 Then Q1 = False


        Exit Function
    End Function

    Private Function CheckQ120() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        Dim Index As Short

        If MyApp.ActivePresentation.Slides(5).TimeLine.MainSequence.Count <> 5 Then Q1 = False
        'Check the Animation Transition is same
        For Index = 1 To 5
            ' All five effects are compared with the first one's EffectType, so they must all
            ' share one type. They need not be any particular type.
            If MyApp.ActivePresentation.Slides(5).TimeLine.MainSequence.Item(Index).EffectType <> MyApp.ActivePresentation.Slides(5).TimeLine.MainSequence(1).EffectType Then Q1 = False
            If MyApp.ActivePresentation.Slides(5).TimeLine.MainSequence.Item(Index).Shape.Name.IndexOf("コンテンツ プレースホルダ") < 0 Then Q1 = False
        Next

        ' Slides 1, 3, 4 and 6 must have no animations, and slide 2 must keep exactly 6.
        If MyApp.ActivePresentation.Slides(1).TimeLine.MainSequence.Count <> 0 Then Q1 = False
        If MyApp.ActivePresentation.Slides(2).TimeLine.MainSequence.Count <> 6 Then Q1 = False
        If MyApp.ActivePresentation.Slides(3).TimeLine.MainSequence.Count <> 0 Then Q1 = False
        If MyApp.ActivePresentation.Slides(4).TimeLine.MainSequence.Count <> 0 Then Q1 = False
        If MyApp.ActivePresentation.Slides(6).TimeLine.MainSequence.Count <> 0 Then Q1 = False

        Exit Function
    End Function


    Private Function CheckQ121() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Check the Slide Sorter View Zoom is 120%
        If MyApp.ActiveWindow.View.Type <> PowerPoint.PpViewType.ppViewSlideSorter Then Q1 = False
        ' Zoom must be exactly 120; no tolerance is applied here.
        If MyApp.ActiveWindow.View.Zoom <> 120 Then Q1 = False


        Exit Function
    End Function

    Private Function CheckQ122() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True
        Dim Index As Short
        ' With no slides the loop body never runs, and the question passes.
        For Index = 1 To MyApp.ActivePresentation.Slides.Count
            If MyApp.ActivePresentation.Slides(Index).Comments.Count <> 0 Then Q1 = False
        Next
        Exit Function
    End Function


    Private Function CheckQ123() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Check the Slide Orientation
        If MyApp.ActivePresentation.PageSetup.SlideOrientation <> MsoOrientation.msoOrientationVertical Then Q1 = False

        Exit Function
    End Function

    Private Function CheckQ124() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        If MyApp.ActivePresentation.Slides(6).TimeLine.MainSequence.Item(1).EffectType <> PowerPoint.MsoAnimEffect.msoAnimEffectFade Then Q1 = False
        ' Exit is compared with True (-1, the value of msoTrue), so only an exit effect passes.
        If MyApp.ActivePresentation.Slides(6).TimeLine.MainSequence.Item(1).Exit <> True Then Q1 = False

        Exit Function
    End Function

    Private Function CheckQ125() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Check the Slide Master Slide Number is True
        'Check Display on Title Not Checked
        If MyApp.ActivePresentation.SlideMaster.HeadersFooters.SlideNumber.Visible <> True Then Q1 = False
        If MyApp.ActivePresentation.SlideMaster.HeadersFooters.DisplayOnTitleSlide <> False Then Q1 = False

        Dim Index As Short
        For Index = 1 To MyApp.ActivePresentation.Slides.Count
            ' The title slide must hide its slide number and every other slide must show it.
            ' Footer and date must be hidden on all slides.
            If Index = 1 Then
                'Check the First Slide
                If MyApp.ActivePresentation.Slides(Index).HeadersFooters.SlideNumber.Visible <> MsoTriState.msoFalse Then Q1 = False
            Else
                If MyApp.ActivePresentation.Slides(Index).HeadersFooters.SlideNumber.Visible <> MsoTriState.msoTrue Then Q1 = False
            End If
            If MyApp.ActivePresentation.Slides(Index).HeadersFooters.Footer.Visible <> MsoTriState.msoFalse Then Q1 = False
            If MyApp.ActivePresentation.Slides(Index).HeadersFooters.DateAndTime.Visible <> MsoTriState.msoFalse Then Q1 = False
        Next

        Exit Function
    End Function

    Private Function CheckQ126() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Check the text of the content placeholder
        Dim trialstring As String = MyApp.ActivePresentation.Slides(2).Shapes(2).TextFrame.TextRange.Text

        If trialstring.IndexOf("ためのの") > 0 Then Q1 = False
        If trialstring.IndexOf("出来るようになるための基礎的な資質") < 0 Then Q1 = False

        Exit Function
    End Function


    Private Function CheckQ127() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Check the show type is Kiosk
        If MyApp.ActivePresentation.SlideShowSettings.ShowType <> PowerPoint.PpSlideShowType.ppShowTypeKiosk Then Q1 = False

        'Check advance will use the slide timings
        If MyApp.ActivePresentation.SlideShowSettings.AdvanceMode <> PowerPoint.PpSlideShowAdvanceMode.ppSlideShowUseSlideTimings Then Q1 = False

        'Check show slide 1 -7
        If MyApp.ActivePresentation.SlideShowSettings.StartingSlide <> 1 Then Q1 = False
        If MyApp.ActivePresentation.SlideShowSettings.EndingSlide <> 7 Then Q1 = False
        'Loop show until stop
        If MyApp.ActivePresentation.SlideShowSettings.LoopUntilStopped <> True Then Q1 = False

        'Check the Slide Transition is advance on time
        Dim Index As Int16
        ' Slides 1 to 7 are addressed by index, so a presentation with fewer than 7 slides leaves
        ' the missing reads skipped by On Error Resume Next.
        For Index = 1 To 7
            If MyApp.ActivePresentation.Slides(Index).SlideShowTransition.AdvanceOnTime <> True Then Q1 = False
        Next

        Exit Function
    End Function

    Private Function CheckQ128() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Check the group item text on the slides 2~6
        Dim TrialString As String = ""
        Dim compareArray() As String = {"道", "ベンチ", "花1", "花2", "噴水"}
        Dim Index As Int32

        For Index = 2 To 6
            TrialString = MyApp.ActivePresentation.Slides(Index).Shapes(1).GroupItems(2).TextFrame.TextRange.Text
            ' compareArray is zero-based, so slide 2 maps to element 0 and slide 6 to element 4.
            If TrialString <> compareArray(Index - 2) Then Q1 = False

            'Check Visible
            If MyApp.ActivePresentation.Slides(Index).Shapes(1).GroupItems(2).Visible <> True Then Q1 = False
            If MyApp.ActivePresentation.Slides(Index).Shapes(1).PictureFormat.ColorType <> MsoPictureColorType.msoPictureAutomatic Then Q1 = False
        Next

        Exit Function
    End Function

    Private Function CheckQ129() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Check the File is Final
        If MyApp.ActivePresentation.Final <> True Then Q1 = False


        Exit Function
    End Function

    Private Function CheckQ130() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Check the File Name and path
        ' datafile path is the Documents folder (folder id 5)
        Dim TrialFilePath As String
        TrialFilePath = GetFolderPath(FolderType.Document) & "\コアラクイズ.ppsx"

        If FileExist(TrialFilePath) <> True Then Q1 = False
        ' ToLower only affects the Latin letters, so an extension typed as ".PPSX" still matches.
        If MyApp.ActivePresentation.Name.ToLower <> "コアラクイズ.ppsx" Then Q1 = False

        Exit Function
    End Function


    Private Function CheckQ131() As Boolean


        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True
        'Check the Connector shapes
        Dim TrialObject As Object
        Dim ShapeCount As Int16

        ShapeCount = MyApp.ActivePresentation.Slides(4).Shapes.Count
        ' Shapes(Count) is the last shape in the slide's collection, the one checked below.
        TrialObject = MyApp.ActivePresentation.Slides(4).Shapes(ShapeCount)


        If TrialObject.Type <> MsoShapeType.msoInkComment Then Q1 = False
        If ValueCheckWithError(TrialObject.Left, 60, 20) = False Then Q1 = False
        If ValueCheckWithError(TrialObject.Top, 215, 40) = False Then Q1 = False
        If ValueCheckWithError(TrialObject.Width, 168, 30) = False Then Q1 = False
        ' Height 7 with an allowed error of 7 accepts a nearly flat shape. Width and position
        ' carry wider tolerances of 30, 20 and 40.
        If ValueCheckWithError(TrialObject.Height, 7, 7) = False Then Q1 = False

        'Check the line width and arrowheads
        If MyApp.ActivePresentation.Slides(4).Shapes(ShapeCount).Line.Weight < 2 Then Q1 = False

        If MyApp.ActivePresentation.Slides(4).Shapes(ShapeCount).Line.BeginArrowheadStyle <> MsoArrowheadStyle.msoArrowheadNone Then Q1 = False
        If MyApp.ActivePresentation.Slides(4).Shapes(ShapeCount).Line.EndArrowheadStyle <> MsoArrowheadStyle.msoArrowheadNone Then Q1 = False

        Exit Function
    End Function


    Private Function CheckQ132() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Check the Slide Transition Effect of the slides 2 and later

        Dim trialvalue As Int32
        For trialvalue = 2 To MyApp.ActivePresentation.Slides.Count
            If MyApp.ActivePresentation.Slides(trialvalue).SlideShowTransition.EntryEffect <> 3587 Then Q1 = False
            'Check the Chime Sound
            If MyApp.ActivePresentation.Slides(trialvalue).SlideShowTransition.SoundEffect.Name.ToLower <> "chimes.wav" Then Q1 = False
        Next

        'Check the First Slide transition effect is 3855 without sound
        If MyApp.ActivePresentation.Slides(1).SlideShowTransition.EntryEffect <> 3855 Then Q1 = False
        If MyApp.ActivePresentation.Slides(1).SlideShowTransition.SoundEffect.Type <> PowerPoint.PpSoundEffectType.ppSoundNone Then Q1 = False


        Exit Function
    End Function


    Private Function CheckQ133() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Check the header font color is white
        'Check which cells are Bold
        Dim TrialObject As Object
        Dim SlideIndex As Int16

        TrialObject = MyApp.ActivePresentation.Slides(6).Shapes(3).Table
        ' Rows 2 to 5 must have columns 1 and 5 bold and columns 3 and 4 not bold. Column 2 is not
        ' checked.
        For SlideIndex = 2 To 5
            If TrialObject.Rows(SlideIndex).Cells(1).Shape.TextFrame.TextRange.Font.Bold <> True Then Q1 = False
            'Check the Td(2,5)
            If TrialObject.Rows(SlideIndex).Cells(5).Shape.TextFrame.TextRange.Font.Bold <> True Then Q1 = False
            'Check the Td(2,3)
            If TrialObject.Rows(SlideIndex).Cells(3).Shape.TextFrame.TextRange.Font.Bold = True Then Q1 = False
            If TrialObject.Rows(SlideIndex).Cells(4).Shape.TextFrame.TextRange.Font.Bold = True Then Q1 = False
        Next
        'Check the TH(1,1)
        If TrialObject.Rows(1).Cells(1).Shape.TextFrame.TextRange.Font.Color.RGB <> &HFFFFFF Then Q1 = False
        'Check the TD(5,3)
        If TrialObject.Rows(5).Cells(3).Shape.TextFrame.TextRange.Font.Bold <> False Then Q1 = False
        Exit Function
    End Function


    Private Function CheckQ134() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Check whether the package files exist in the Documents folder
        Dim TrialFileName As String
        Dim WindowsExplorerClass As String
        Dim wdTrialHwnd As Integer

        TrialFileName = GetFolderPath(FolderType.Document) & "\PC生活宣伝\"

        If FileExist(TrialFileName & "p01-34.pptx") <> True Then Q1 = False
        If FileExist(TrialFileName & "PresentationPackage\button.jpg") <> True Then Q1 = False
        If FileExist(TrialFileName & "子供PC教育市場分析.docx") <> True Then Q1 = False
        If FileExist(TrialFileName & "AUTORUN.INF") <> True Then Q1 = False


        'Using the find Window Function to check whether exist the Explorer.exe
        WindowsExplorerClass = "CabinetWClass"
        ' A nonzero handle means an Explorer window is open, and that alone fails the question.
        wdTrialHwnd = FindWindow(WindowsExplorerClass, vbNullString)
        If wdTrialHwnd <> 0 Then
            Q1 = False
            ' The Explorer window is closed even though the result is already False, so later
            ' checks start without it.
            CloseWindowByClassName(WindowsExplorerClass)

        End If

        Exit Function
    End Function


    Private Function CheckQ135() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True
        'Check the three shape
        If MyApp.ActivePresentation.Slides(4).Shapes.Count <> 3 Then Q1 = False

        'Check the position and size of the shapes 2 and 3

        If ValueCheckWithError(MyApp.ActivePresentation.Slides(4).Shapes(2).Top, 111, 30) = False Then Q1 = False
        ' Shape 3 is not compared with 111 directly. It must lie within 10 of shape 2, which
        ' itself must lie within 30 of 111.
        If ValueCheckWithError(MyApp.ActivePresentation.Slides(4).Shapes(2).Top, MyApp.ActivePresentation.Slides(4).Shapes(3).Top, 10) = False Then Q1 = False

        If ValueCheckWithError(MyApp.ActivePresentation.Slides(4).Shapes(2).Width, MyApp.ActivePresentation.Slides(4).Shapes(3).Width, 10) = False Then Q1 = False
        If ValueCheckWithError(MyApp.ActivePresentation.Slides(4).Shapes(2).Height, MyApp.ActivePresentation.Slides(4).Shapes(3).Height, 10) = False Then Q1 = False
        'Check the Slides has 5 Sides
        If MyApp.ActivePresentation.Slides.Count <> 5 Then Q1 = False

        Dim trialstring1 As String
        Dim trialstring2 As String

        ' Chr(13) is the paragraph separator in TextRange.Text, so these strings require the items
        ' as separate paragraphs in this exact order.
        trialstring1 = "故障や電池切れが起こる" & Chr(13) & "情報全体を一覧しづらい" & Chr(13) & "書き込みができない"
        trialstring2 = "すばやく検索できる" & Chr(13) & "複数の辞書を利用できる" & Chr(13) & "携帯しやすい" & Chr(13) & "スペースをとらない" & Chr(13) & "音声で確認できる"


        'Check the text of the shapes 2 and 3
        If MyApp.ActivePresentation.Slides(4).Shapes(2).TextFrame.TextRange.Text.IndexOf(trialstring1) < 0 Then Q1 = False
        If MyApp.ActivePresentation.Slides(4).Shapes(3).TextFrame.TextRange.Text.IndexOf(trialstring2) < 0 Then Q1 = False

        Exit Function
    End Function

    Private Function CheckQ136() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        'Beacause In this question, it is difficult to ensure that the order checking process is the same XML ribbon,
        'So I assume that Q1 needs to be false by default.

        On Error Resume Next
        ' This check starts from False and becomes True only once the closing PrintPreviewAndPrint
        ' marker is found, so a missing or unreadable file always fails.
        Q1 = False

        'Check the Ribbon XML File Need to Check the tabID
        Dim TrialFileName As String
        Dim m_ReadData() As Byte
        Dim TrialString As String

        'Folder id 28 is the local application data folder
        TrialFileName = GetFolderPath(28) & "\Microsoft\OFFICE\PowerPoint.officeUI"

        If FileExist(TrialFileName) <> True Then
            Q1 = False
            Exit Function
        End If

        Dim FileRD As System.IO.FileStream = New System.IO.FileStream(TrialFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        ' The whole file is read into memory at once and decoded as UTF-8 below, so the IndexOf
        ' searches run over the complete text.
        ReDim m_ReadData(0 To FileRD.Length - 1)
        FileRD.Read(m_ReadData, 0, m_ReadData.Length)
        FileRD.Close()
        'Using UTF-8 Code Page
        TrialString = System.Text.Encoding.UTF8.GetString(m_ReadData)

        'Check the String Include <mso:ribbon index < index <m:control index < file index < /mso:sharedControls
        '
        Dim Index1, Index2, Index3, Index4 As Integer
        Dim TextString1, TextString2, TextString3, TextString4 As String

        TextString1 = "<mso:ribbon>"
        TextString2 = "mso:control idQ=""mso:FileOpenRecentFile"
        TextString3 = "idQ=""mso:PrintPreviewAndPrint"" visible=""true""/></mso:sharedControls>"
        TextString4 = "</mso:ribbon>"

        Index1 = TrialString.IndexOf(TextString1)
        Index2 = TrialString.IndexOf(TextString2)
        Index3 = TrialString.IndexOf(TextString3)
        Index4 = TrialString.IndexOf(TextString4)

        'Check the control Group Structure
        Dim Filetext1 As String
        Filetext1 = "<mso:tab "

        Q1 = False
        ' All four markers must be present and appear in the order ribbon, FileOpenRecentFile
        ' control, PrintPreviewAndPrint control, closing ribbon. Any marker out of order sets Q1
        ' to False.
        If Index3 > 0 Then
            Q1 = True
            If Index1 < 0 Or Index2 < 0 Or Index3 < 0 Or Index4 < 0 Then
                Q1 = False
            Else
                If Index1 > Index2 Then
                    Q1 = False
                Else
                    If Index2 > Index3 Then
                        Q1 = False
                    Else
                        If Index3 > Index4 Then Q1 = False
                    End If
                End If
            End If

            'Check the items follow each other closely
            If Index3 > Index2 + 80 + 40 Then Q1 = False
            ' Each marker must start within 120 characters of the one before it, counting from the
            ' line above. With Index2 at 500, Index3 may be at most 620, and then Index4 at most
            ' 740.
            If Index4 > Index3 + 80 + 40 Then Q1 = False

            'Verify there are no mso:tab records
            If TrialString.IndexOf(Filetext1) > 0 Then Q1 = False

        End If


        Exit Function
    End Function


    Private Function CheckQ137() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Check the Notes Page is Landscape
        If MyApp.ActivePresentation.PageSetup.NotesOrientation <> MsoOrientation.msoOrientationHorizontal Then Q1 = False

        'Check the print output is three slide handouts

        If MyApp.ActivePresentation.Windows.Item(1).View.PrintOptions.OutputType <> PowerPoint.PpPrintOutputType.ppPrintOutputThreeSlideHandouts Then Q1 = False

        'Check the user view is the Print Preview
        If MyApp.ActivePresentation.Windows.Item(1).ViewType <> PowerPoint.PpViewType.ppViewPrintPreview Then Q1 = False

        Exit Function
    End Function


    Private Function CheckQ138() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        Dim TrialFileName As String
        TrialFileName = GetFolderPath(FolderType.Document) & "\p01-38.pptx"

        If FileExist(TrialFileName) <> True Then Q1 = False
        If MyApp.ActivePresentation.Name.ToLower <> "p01-38.pptx" Then Q1 = False

        'Check the save action
        If MyApp.ActivePresentation.Saved = Microsoft.Office.Core.MsoTriState.msoFalse Then
            Q1 = False
            Exit Function
        End If

        'Delete the old temporary file for checking the size.
        Dim XMLFileName As String
        ' The Name and Saved checks above must stay ahead of SaveAs. After SaveAs the active
        ' presentation carries the temporary file's name and saved state instead of the learner's.
        XMLFileName = GetXMLTempFileName()
        ' An older temporary file is removed first so that the FileExist check after SaveAs
        ' reflects this save. If the file is absent, the Kill error is absorbed by On Error Resume
        ' Next.
        Kill(XMLFileName)

        Dim filelenth1, filelenth2 As Double

        'Save the file as a temporary file 

        WaitSecond(1)
        ' WaitSecond(1) above gives the deletion a moment to settle before PowerPoint writes to
        ' the same path.
        MyApp.ActivePresentation.SaveAs(XMLFileName, PowerPoint.PpSaveAsFileType.ppSaveAsDefault, Microsoft.Office.Core.MsoTriState.msoTriStateMixed)

        If FileExist(XMLFileName) <> True Then Q1 = False

        filelenth1 = Get_File_Size(TrialFileName)
        filelenth2 = Get_File_Size(XMLFileName)
        Dim ft1, ft1base, ft2base As Double
        ft2base = 103496
        ft1base = 111104
        ft1 = 236720
        'Check the file sizes

        If (filelenth1 = 0 Or filelenth2 = 0) Then
            'A missing file gives a zero size.
            Q1 = False
            Exit Function
        End If
        ' The saved copy is first compared with the first size set, with a tolerance of 236720 /
        ' 20 = 11836 bytes. If it misses, all three baselines switch to the second set, whose copy
        ' tolerance is 252125 / 20 ≈ 12606.
        If ValueCheckWithError(filelenth2, ft1, ft1 / 20) = False Then
            ft2base = 114748
            ft1base = 122368
            ft1 = 252125
        End If


        ' The learner's file must not match the ft2base size. The tolerance here is 103496 / 50 ≈
        ' 2070 bytes.
        If ValueCheckWithError(filelenth1, ft2base, ft2base / 50) = True Then Q1 = False
        ' The learner's file must match ft1base. The tolerance is 111104 / 30 ≈ 3703 bytes for the
        ' first set and 122368 / 30 ≈ 4079 for the second.
        If ValueCheckWithError(filelenth1, ft1base, ft1base / 30) = False Then Q1 = False

        If ValueCheckWithError(filelenth2, ft1, ft1 / 20) = False Then Q1 = False


        Exit Function
    End Function

    Private Function CheckQ139() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Check all slides have the Timer set.
        Dim trialvalue As Int32
        For trialvalue = 1 To MyApp.ActivePresentation.Slides.Count
            ' A slide whose AdvanceTime is 0 fails even if advancing on time is switched on.
            If MyApp.ActivePresentation.Slides(trialvalue).SlideShowTransition.AdvanceTime = 0 Then Q1 = False
        Next

        Exit Function
    End Function

    Private Function CheckQ140() As Boolean

        'Declare the Q1 variable is boolean, the first step need set the default value to True
        'Then check every condition in the step, if met the condition, then Q1 is true; if not met,then Q1 is False

        On Error Resume Next
        Q1 = True

        'Check the hyperlink text is "購入予定" 
        If MyApp.ActivePresentation.Slides(3).Hyperlinks.Item(1).TextToDisplay <> "購入予定" Then Q1 = False

        'Check the hyperlink type
        If MyApp.ActivePresentation.Slides(3).Hyperlinks.Item(1).Type <> MsoHyperlinkType.msoHyperlinkRange Then Q1 = False

        'Check the SubAddress points to the Slide 6
        Dim SubAddressString As String
        SubAddressString = MyApp.ActivePresentation.Slides(3).Hyperlinks.Item(1).SubAddress

        Dim TrialValue As Int32
        ' The slide ID is used rather than the index, and it stays the same when slides are
        ' reordered. The hyperlink passes when its SubAddress contains that ID anywhere.
        TrialValue = MyApp.ActivePresentation.Slides(6).SlideID
        If SubAddressString.IndexOf(TrialValue.ToString) < 0 Then Q1 = False

        Exit Function
    End Function
End Module
