''' <summary>
''' Grades forty PowerPoint exercises by reading the state of the running PowerPoint instance held
''' in MyApp and reporting pass or fail. CheckQ5 is the only public entry: it clears the shared flag
''' Q1, sends a zero-based index to one private check, and returns whatever that check left in Q1.
''' Most checks set Q1 to True, then clear it whenever a property, count or text differs from the
''' expected value, so a single mismatch fails the task. Every check runs under On Error Resume
''' Next, so a failing call does not abort the check; execution goes on at the next statement, and
''' for a failing If condition that is the first line inside the block, usually Q1 = False. Several
''' checks delete slides from the open presentation, save it under the name GetXMLTempFileName
''' gives, and search the text a helper reads back for expected markup.
''' </summary>
Module Answer5
    ''' <summary>
    ''' Maps a zero-based task index to CheckQ501..CheckQ540 and returns the result the check leaves
    ''' in Q1. An index outside 0..39 after the +1 matches no Case and returns False.
    ''' </summary>
    Public Function CheckQ5(ByVal QuestionIndex As Short) As Boolean
        ' Converts the zero-based index to the 1..40 Case labels, so index 0 runs CheckQ501 and
        ' index 39 runs CheckQ540.
        QuestionIndex = QuestionIndex + 1
        ' Q1 is shared across calls; clearing it here keeps the verdict of an earlier check from
        ' leaking into this result when no Case matches.
        Q1 = False
        Select Case QuestionIndex
            Case 1
                CheckQ5 = CheckQ501()
            Case 2
                CheckQ5 = CheckQ502()
            Case 3
                CheckQ5 = CheckQ503()
            Case 4
                CheckQ5 = CheckQ504()
            Case 5
                CheckQ5 = CheckQ505()
            Case 6
                CheckQ5 = CheckQ506()
            Case 7
                CheckQ5 = CheckQ507()
            Case 8
                CheckQ5 = CheckQ508()
            Case 9
                CheckQ5 = CheckQ509()
            Case 10
                CheckQ5 = CheckQ510()
            Case 11
                CheckQ5 = CheckQ511()
            Case 12
                CheckQ5 = CheckQ512()
            Case 13
                CheckQ5 = CheckQ513()
            Case 14
                CheckQ5 = CheckQ514()
            Case 15
                CheckQ5 = CheckQ515()
            Case 16
                CheckQ5 = CheckQ516()
            Case 17
                CheckQ5 = CheckQ517()
            Case 18
                CheckQ5 = CheckQ518()
            Case 19
                CheckQ5 = CheckQ519()
            Case 20
                CheckQ5 = CheckQ520()
            Case 21
                CheckQ5 = CheckQ521()
            Case 22
                CheckQ5 = CheckQ522()
            Case 23
                CheckQ5 = CheckQ523()
            Case 24
                CheckQ5 = CheckQ524()
            Case 25
                CheckQ5 = CheckQ525()
            Case 26
                CheckQ5 = CheckQ526()
            Case 27
                CheckQ5 = CheckQ527()
            Case 28
                CheckQ5 = CheckQ528()
            Case 29
                CheckQ5 = CheckQ529()
            Case 30
                CheckQ5 = CheckQ530()
            Case 31
                CheckQ5 = CheckQ531()
            Case 32
                CheckQ5 = CheckQ532()
            Case 33
                CheckQ5 = CheckQ533()
            Case 34
                CheckQ5 = CheckQ534()
            Case 35
                CheckQ5 = CheckQ535()
            Case 36
                CheckQ5 = CheckQ536()
            Case 37
                CheckQ5 = CheckQ537()
            Case 38
                CheckQ5 = CheckQ538()
            Case 39
                CheckQ5 = CheckQ539()
            Case 40
                CheckQ5 = CheckQ540()
        End Select
        ' The checks never assign their own function result, so the value stored by the Case
        ' branch is replaced here by the verdict the check left in Q1.
        CheckQ5 = Q1
    End Function

    ''' <summary>
    ''' Passes when slides 1 and 2 carry no comments, slide 3 carries exactly one, and the Title
    ''' property is not empty.
    ''' </summary>
    Private Function CheckQ501() As Boolean
        On Error Resume Next

        Q1 = True

        ' Each slide is read on its own; if a slide does not exist, the failing condition resumes
        ' into Q1 = False.
        If MyApp.ActivePresentation.Slides(2).Comments.Count <> 0 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(1).Comments.Count <> 0 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(3).Comments.Count <> 1 Then
            Q1 = False
        End If

        ' If the Title value is Nothing, ToString raises an error and execution resumes inside the
        ' block, so the task fails just as it does for an empty title.
        If MyApp.ActivePresentation.BuiltInDocumentProperties.Item("Title").Value.ToString.Length = 0 Then
            Q1 = False
        End If

    End Function

    ''' <summary>
    ''' Passes when the media on slide 2, shape 2, reports a frame rate of 15 and a sample size
    ''' strictly below 852 by 476. For example, 640 by 360 passes, while 852 by 480 fails on both
    ''' dimensions.
    ''' </summary>
    Private Function CheckQ502() As Boolean
        On Error Resume Next
        Q1 = True

        If MyApp.ActivePresentation.Slides(2).Shapes(2).MediaFormat.VideoFrameRate <> 15 Then
            Q1 = False
        End If

        If MyApp.ActivePresentation.Slides(2).Shapes(2).MediaFormat.SampleHeight >= 476 Then
            Q1 = False
        End If

        If MyApp.ActivePresentation.Slides(2).Shapes(2).MediaFormat.SampleWidth >= 852 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(2).Shapes(2).MediaFormat.VideoCompressionType <> "{33564D57-0000-0010-8000-00AA00389B71}" Then

        End If
    End Function
    ''' <summary>
    ''' Checks headers and footers on every slide, with slide 1 handled apart: its footer and master
    ''' shapes must be hidden. Each later slide must show the footer, display master shapes and have
    ''' the given text in shape 5 of its master.
    ''' </summary>
    Private Function CheckQ503() As Boolean
        On Error Resume Next
        Q1 = True
        Dim i As Short
        For i = 1 To MyApp.ActivePresentation.Slides.Count
            If i = 1 Then
                ' Slide 1 compares Visible with 0 while the later slides compare with True; VB
                ' converts True to -1, so hidden means 0 and shown means -1.
                If MyApp.ActivePresentation.Slides(1).HeadersFooters.Footer.Visible <> 0 Then
                    Q1 = False
                End If
                If MyApp.ActivePresentation.Slides(1).CustomLayout.DisplayMasterShapes <> 0 Then
                    Q1 = False
                End If
            Else
                If MyApp.ActivePresentation.Slides(i).HeadersFooters.Footer.Visible <> True Then
                    Q1 = False
                End If
                If MyApp.ActivePresentation.Slides(i).Master.Shapes(5).TextFrame.TextRange.Text <> "第2期販売" Then
                    Q1 = False
                End If
                If MyApp.ActivePresentation.Slides(i).CustomLayout.DisplayMasterShapes <> True Then
                    Q1 = False
                End If
            End If
            ' This applies to every slide, slide 1 included: slide numbers and the date must be
            ' hidden everywhere.
            If MyApp.ActivePresentation.Slides(i).HeadersFooters.SlideNumber.Visible <> 0 Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides(i).HeadersFooters.DateAndTime.Visible <> 0 Then
                Q1 = False
            End If
        Next


    End Function
    ''' <summary>
    ''' Passes only when the presentation's Final flag is set.
    ''' </summary>
    Private Function CheckQ504() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Final = False Then
            Q1 = False
        End If


    End Function
    ''' <summary>
    ''' Passes when there are exactly six slides whose SlideID values, in slide order, match MyID.
    ''' </summary>
    Private Function CheckQ505() As Boolean
        On Error Resume Next
        Q1 = True

        Dim MyID(5) As Integer

        Dim i As Integer
        ' The expected IDs ascend except that positions 2 and 3 hold 258 and then 257, so a deck
        ' left in plain ascending ID order fails.
        MyID(0) = 256
        MyID(1) = 258
        MyID(2) = 257
        MyID(3) = 259
        MyID(4) = 260
        MyID(5) = 261

        ' The count is checked first, so the loop's fixed bound of 6 never reads past the last
        ' slide, and a deck with extra slides cannot pass.
        If MyApp.ActivePresentation.Slides.Count <> 6 Then
            Q1 = False
        Else
            For i = 1 To 6
                If MyApp.ActivePresentation.Slides(i).SlideID <> MyID(i - 1) Then
                    Q1 = False
                End If
            Next
        End If

    End Function
    ''' <summary>
    ''' Checks chart category labels by saving a trimmed copy of the presentation and searching its
    ''' saved markup.
    ''' </summary>
    Private Function CheckQ506() As Boolean
        On Error Resume Next
        Q1 = True
        WindowsMinimize()
        ' Slides are deleted from the highest index down, so each deletion leaves the lower
        ' indexes in place; deleting slide 1 first would shift the original slide 3 to index 2.
        ' After these three calls, the original slide 4 becomes slide 1.
        MyApp.ActivePresentation.Slides(3).Delete()
        MyApp.ActivePresentation.Slides(2).Delete()
        MyApp.ActivePresentation.Slides(1).Delete()

        Dim XMLFile As String = GetXMLTempFileName()
        ' Saves the altered deck under the temporary name with file format code 11; the tests
        ' below search the text ReadLineTextFileKeyword returns from that file for the keyword
        ' "Chart".
        MyApp.ActivePresentation.SaveAs(XMLFile, 11)

        Dim fundtext As String = ReadLineTextFileKeyword(XMLFile, "Chart")
        ' The three labels must appear at idx 0, 1 and 2 in exactly this markup, so categories
        ' that are reordered or renamed fail.
        If fundtext.IndexOf("<c:pt idx=""0""><c:v>品川店</c:v>") < 0 Then
            Q1 = False
        End If
        If fundtext.IndexOf("<c:pt idx=""1""><c:v>蒲田店</c:v>") < 0 Then
            Q1 = False
        End If
        If fundtext.IndexOf("<c:pt idx=""2""><c:v>川崎店</c:v>") < 0 Then
            Q1 = False
        End If

    End Function
    ''' <summary>
    ''' Passes when window 1 reports BlackAndWhite as -1 and view type 9, and when the Grayscale
    ''' View command bar is visible with a second control whose caption contains the given text.
    ''' </summary>
    Private Function CheckQ507() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Windows(1).BlackAndWhite <> -1 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Windows(1).View.Type <> 9 Then
            Q1 = False
        End If
        If MyApp.CommandBars.Item("Grayscale View").Visible = False Then
            Q1 = False
        End If
        If MyApp.CommandBars.Item("Grayscale View").Controls(2).Caption.IndexOf("白黒") < 0 Then
            Q1 = False
        End If
    End Function
    ''' <summary>
    ''' Every slide must advance both on click and on timing, with AdvanceTime exactly 20.
    ''' </summary>
    Private Function CheckQ508() As Boolean
        On Error Resume Next
        Q1 = True
        Dim i As Short
        For i = 1 To MyApp.ActivePresentation.Slides.Count
            ' Comparing with True works because VB converts True to -1, the value these properties
            ' report when set.
            If MyApp.ActivePresentation.Slides.Item(i).SlideShowTransition.AdvanceOnClick <> True Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(i).SlideShowTransition.AdvanceOnTime <> True Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(i).SlideShowTransition.AdvanceTime <> 20 Then
                Q1 = False
            End If

        Next
    End Function
    ''' <summary>
    ''' Passes when the slide size code is 3 and the print options fit to page.
    ''' </summary>
    Private Function CheckQ509() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.PageSetup.SlideSize <> 3 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.PrintOptions.FitToPage <> True Then
            Q1 = False
        End If
    End Function
    ''' <summary>
    ''' The title must match exactly, and the Subject value must be Nothing.
    ''' </summary>
    Private Function CheckQ510() As Boolean
        On Error Resume Next
        Q1 = True

        If MyApp.ActivePresentation.BuiltInDocumentProperties.Item("Title").Value <> "新規事業計画書" Then
            Q1 = False
        End If
        ' IsNothing is True only when there is no value at all; an empty string is still a value
        ' and fails.
        If IsNothing(MyApp.ActivePresentation.BuiltInDocumentProperties.Item("Subject").Value) = False Then
            Q1 = False
        End If

    End Function
    ''' <summary>
    ''' Checks the SmartArt on slide 2, shape 2: its layout category and name, a count of eight
    ''' group items, and the exact text in items 2, 5 and 8.
    ''' </summary>
    Private Function CheckQ511() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Slides.Item(2).Shapes.Item(2).HasSmartArt <> True Then
            Q1 = False
        Else
            If MyApp.ActivePresentation.Slides.Item(2).Shapes.Item(2).SmartArt.Layout.Category <> "process" Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(2).Shapes.Item(2).SmartArt.Layout.Name <> "ステップ アップ プロセス" Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(2).Shapes.Item(2).GroupItems.Count <> 8 Then
                Q1 = False
            End If
            ' vbVerticalTab separates the two lines inside each item, so the line break in the
            ' text must be a vertical tab for the compare to match.
            If MyApp.ActivePresentation.Slides.Item(2).Shapes.Item(2).GroupItems.Item(2).TextFrame.TextRange.Text <> "エントリー受付" & vbVerticalTab & "2011.7.1～2011.7.31" Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(2).Shapes.Item(2).GroupItems.Item(5).TextFrame.TextRange.Text <> "インターネット投票⇒20組" & vbVerticalTab & "2011.8.10～2011.8.31" Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(2).Shapes.Item(2).GroupItems.Item(8).TextFrame.TextRange.Text <> "ライブ審査⇒1~3位決定！" & vbVerticalTab & "2011.9.23" Then
                Q1 = False
            End If


        End If

        ' This test sits outside the HasSmartArt branch, so it runs even when the shape is not
        ' SmartArt; a failing SmartArt access then resumes into Q1 = False.
        If MyApp.ActivePresentation.Slides.Item(2).Shapes.Item(2).SmartArt.Color.Description <> "Colored Fill - Accent 1" Then
            Q1 = False
        End If

    End Function
    ''' <summary>
    ''' Expects four slides, with slide 4 a copy of slide 3 except for its title.
    ''' </summary>
    Private Function CheckQ512() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Slides.Count <> 4 Then
            Q1 = False
        Else
            ' Shapes are compared only when the counts match: shape 1 on slide 4 must carry the
            ' new title, shape 2's text must equal slide 3's, and shapes 3 and 4 must have the
            ' same alternative text as slide 3's.
            If MyApp.ActivePresentation.Slides.Item(3).Shapes.Count <> MyApp.ActivePresentation.Slides.Item(4).Shapes.Count Then
                Q1 = False
            Else
                If MyApp.ActivePresentation.Slides.Item(4).Shapes.Item(1).TextFrame.TextRange.Text <> "CO2排出量の削減（工場）" Then
                    Q1 = False
                End If

                If MyApp.ActivePresentation.Slides.Item(4).Shapes.Item(2).TextFrame.TextRange.Text <> MyApp.ActivePresentation.Slides.Item(3).Shapes.Item(2).TextFrame.TextRange.Text Then
                    Q1 = False
                End If

                If MyApp.ActivePresentation.Slides.Item(4).Shapes.Item(3).AlternativeText <> MyApp.ActivePresentation.Slides.Item(3).Shapes.Item(3).AlternativeText Then
                    Q1 = False
                End If


                If MyApp.ActivePresentation.Slides.Item(4).Shapes.Item(4).AlternativeText <> MyApp.ActivePresentation.Slides.Item(3).Shapes.Item(4).AlternativeText Then
                    Q1 = False
                End If

            End If

        End If

    End Function
    ''' <summary>
    ''' Checks slide 1, shape 1: WordArt format -2, the exact text, a font size of 54, a visible
    ''' text fill, reflection type 0 and a shape fill of 16777215.
    ''' </summary>
    Private Function CheckQ513() As Boolean
        On Error Resume Next
        Q1 = True

        If MyApp.ActivePresentation.Slides.Item(1).Shapes.Item(1).TextFrame2.WordArtFormat <> -2 Then
            Q1 = False
        End If

        If MyApp.ActivePresentation.Slides.Item(1).Shapes.Item(1).TextFrame.TextRange.Text <> "動物の生態" Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides.Item(1).Shapes.Item(1).TextFrame2.TextRange.Font.Size <> 54 Then
            Q1 = False
        End If

        If MyApp.ActivePresentation.Slides.Item(1).Shapes.Item(1).TextFrame2.TextRange.Font.Fill.Visible <> -1 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides.Item(1).Shapes.Item(1).TextFrame2.TextRange.Font.Reflection.Type <> 0 Then
            Q1 = False
        End If
        ' 16777215 is &HFFFFFF, the value with all three colour bytes at 255.
        If MyApp.ActivePresentation.Slides.Item(1).Shapes.Item(1).Fill.ForeColor.RGB <> 16777215 Then
            Q1 = False
        End If


    End Function
    ''' <summary>
    ''' Checks a deck of four slides that may be open as the second presentation rather than the
    ''' first.
    ''' </summary>
    Private Function CheckQ514() As Boolean
        On Error Resume Next
        Q1 = True

        ' FigureFrom stays 1 unless a second presentation is open and has more than two slides, in
        ' which case the second one is checked. For example, open decks of 4 and 1 slides check
        ' the first; decks of 1 and 4 check the second.
        Dim FigureFrom As Short = 1
        If MyApp.Presentations.Count > 1 Then
            If MyApp.Presentations.Item(2).Slides.Count > 2 Then
                FigureFrom = 2
            End If

        End If


        ' Exit Function here stops the loops below whenever the slide count differs from the four
        ' entries in MySlidesCount.
        If MyApp.Presentations.Item(FigureFrom).Slides.Count <> 4 Then
            Q1 = False
            Exit Function
        End If

        ' Holds the expected shape counts per slide, in order: 2, 3, 3, 2.
        Dim MySlidesCount(3) As Integer
        MySlidesCount(0) = 2
        MySlidesCount(1) = 3
        MySlidesCount(2) = 3
        MySlidesCount(3) = 2

        Dim i As Integer, j As Integer
        For i = 1 To MyApp.Presentations.Item(FigureFrom).Slides.Count
            If MyApp.Presentations.Item(FigureFrom).Slides.Item(i).Shapes.Count <> MySlidesCount(i - 1) Then
                Q1 = False
            End If
        Next

        If MyApp.Presentations.Item(FigureFrom).Slides.Item(1).Shapes.Item(1).TextFrame.TextRange.Text.IndexOf("フォト アルバム") < 0 Then
            Q1 = False
        End If

        ' From slide 2 on, shape 1 must have a text frame and a name containing "title". Every
        ' other shape must be type 13 with AutoShapeType 1, a visible shadow (-1) and shadow style
        ' 2.
        For i = 2 To MyApp.Presentations.Item(FigureFrom).Slides.Count
            If MyApp.Presentations.Item(FigureFrom).Slides.Item(i).Shapes.Item(1).HasTextFrame <> True Then
                Q1 = False
            End If

            ' ToLower makes the match ignore case, so "Title 1" and "TITLE" both pass.
            If MyApp.Presentations.Item(FigureFrom).Slides.Item(i).Shapes.Item(1).Name.ToLower.IndexOf("title") < 0 Then
                Q1 = False
            End If

            For j = 2 To MyApp.Presentations.Item(FigureFrom).Slides.Item(i).Shapes.Count
                If MyApp.Presentations.Item(FigureFrom).Slides.Item(i).Shapes.Item(j).Type <> 13 Then
                    Q1 = False
                End If

                If MyApp.Presentations.Item(FigureFrom).Slides.Item(i).Shapes.Item(j).AutoShapeType <> 1 Then
                    Q1 = False
                End If

                If MyApp.Presentations.Item(FigureFrom).Slides.Item(i).Shapes.Item(j).Shadow.Style <> 2 Then
                    Q1 = False
                End If

                If MyApp.Presentations.Item(FigureFrom).Slides.Item(i).Shapes.Item(j).Shadow.Visible <> -1 Then
                    Q1 = False
                End If

                If MyApp.Presentations.Item(FigureFrom).Slides.Item(i).Shapes.Item(j).Shadow.Style <> 2 Then
                    Q1 = False
                End If
            Next
        Next

    End Function
    ''' <summary>
    ''' Reads the PowerPoint.officeUI file under the folder GetFolderPath(28) returns and checks its
    ''' ribbon markup; Q1 starts False, so a missing file fails.
    ''' </summary>
    Private Function CheckQ515() As Boolean
        On Error Resume Next
        Q1 = False

        Dim MyPath As String = GetFolderPath(28) & "\Microsoft\OFFICE\PowerPoint.officeUI"
        If FileExist(MyPath) = False Then
            Q1 = False
            Exit Function
        End If

        Const MyCheck1 As String = "<mso:ribbon>"
        Const MyCheck2 As String = "mso:control idQ=""mso:FileOpenRecentFile"
        Const MyCheck3 As String = "<mso:control idQ=""mso:FileSaveAsPdfOrXps"" visible=""true""/>"
        Const MyCheck4 As String = "</mso:ribbon>"
        Const MyCheck5 As String = "<mso:tab "

        Dim bytData() As Byte
        Dim MyStream As System.IO.FileStream
        Dim MyString As String

        ' ReDim sizes the buffer to the file length, so a single Read fills it before the bytes
        ' are decoded as UTF-8.
        MyStream = New System.IO.FileStream(MyPath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        ReDim bytData(CInt(MyStream.Length - 1))
        MyStream.Read(bytData, 0, bytData.Length)
        MyStream.Close()
        MyString = System.Text.Encoding.UTF8.GetString(bytData)

        Dim MyPos1 As Integer = MyString.IndexOf(MyCheck1)
        Dim MyPos2 As Integer = MyString.IndexOf(MyCheck2)
        Dim MyPos3 As Integer = MyString.IndexOf(MyCheck3)
        Dim MyPos4 As Integer = MyString.IndexOf(MyCheck4)

        ' The order and distance rules apply only when the PDF control line is found at a position
        ' above 0; otherwise Q1 stays False.
        If MyPos3 > 0 Then
            Q1 = True
            ' The four markers must occur in this order: ribbon start, recent-file control, PDF
            ' control, ribbon end.
            If MyPos1 < 0 Or MyPos2 < 0 Or MyPos3 < 0 Or MyPos4 < 0 Then
                Q1 = False
            ElseIf MyPos1 > MyPos2 Then
                Q1 = False
            ElseIf MyPos2 > MyPos3 Then
                Q1 = False
            ElseIf MyPos3 > MyPos4 Then
                Q1 = False
            End If
            ' Each marker must start within 120 characters of the one before it. For example,
            ' MyPos2 = 100 allows MyPos3 up to 220, so longer markup between them fails.
            If MyPos3 > MyPos2 + 80 + 40 Then
                Q1 = False
            End If
            If MyPos4 > MyPos3 + 80 + 40 Then
                Q1 = False
            End If
            ' Any "<mso:tab " found at a position above 0 fails the task.
            If MyString.IndexOf(MyCheck5) > 0 Then
                Q1 = False
            End If
        End If

    End Function
    ''' <summary>
    ''' Slides 2 to 5 must each have exactly one animation of type 13 whose display name contains
    ''' one of two phrases. Slide 1 must have seven animations, the first of type 48.
    ''' </summary>
    Private Function CheckQ516() As Boolean
        On Error Resume Next
        Q1 = True

        Dim i As Short
        For i = 2 To 5
            If MyApp.ActivePresentation.Slides(i).TimeLine.MainSequence.Count <> 1 Then
                Q1 = False
            Else
                If MyApp.ActivePresentation.Slides(i).TimeLine.MainSequence(1).EffectType <> 13 Then
                    Q1 = False
                End If


                Dim objAnimDisp As String = MyApp.ActivePresentation.Slides(i).TimeLine.MainSequence(1).DisplayName
                ' Joining the two tests with And means the task fails only when neither phrase is
                ' present; either one is enough.
                If objAnimDisp.IndexOf("を使おう") < 0 And objAnimDisp.IndexOf("マルチメディアも充実") < 0 Then
                    Q1 = False
                End If
            End If
        Next

        ' Through ElseIf, the type of the first effect is checked only once the count of seven is
        ' met.
        If MyApp.ActivePresentation.Slides(1).TimeLine.MainSequence.Count <> 7 Then
            Q1 = False
        ElseIf MyApp.ActivePresentation.Slides(1).TimeLine.MainSequence(1).EffectType <> 48 Then
            Q1 = False
        End If


    End Function
    ''' <summary>
    ''' Shapes 1 and 2 on slide 2 must both have vertical anchor 3 and paragraph alignment 1.
    ''' </summary>
    Private Function CheckQ517() As Boolean
        On Error Resume Next
        Q1 = True

        If MyApp.ActivePresentation.Slides.Item(2).Shapes.Item(2).TextFrame.VerticalAnchor <> 3 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides.Item(2).Shapes.Item(2).TextFrame2.TextRange.ParagraphFormat.Alignment <> 1 Then
            Q1 = False
        End If

        If MyApp.ActivePresentation.Slides.Item(2).Shapes.Item(1).TextFrame2.TextRange.ParagraphFormat.Alignment <> 1 Then
            Q1 = False
        End If


        If MyApp.ActivePresentation.Slides.Item(2).Shapes.Item(1).TextFrame.VerticalAnchor <> 3 Then
            Q1 = False
        End If

    End Function
    ''' <summary>
    ''' Checks the applied theme by saving the deck and searching the text ReadLineTextFileKeyword
    ''' returns for the theme tag.
    ''' </summary>
    Private Function CheckQ518() As Boolean
        On Error Resume Next
        Q1 = True
        WindowsMinimize()

        Dim XMLFile As String = GetXMLTempFileName()
        MyApp.ActivePresentation.SaveAs(XMLFile, 11)

        Dim fundtext As String = ReadLineTextFileKeyword(XMLFile, "<a:theme name=")

        ' The theme, font scheme and format scheme must all carry one name while the colour scheme
        ' carries a different one, so a theme applied with its own colours fails.
        If fundtext.IndexOf("<a:theme name=""みやび"" xmlns:a=") < 0 Then
            Q1 = False
        End If
        If fundtext.IndexOf("<a:fontScheme name=""みやび"">") < 0 Then
            Q1 = False
        End If
        If fundtext.IndexOf("<a:fmtScheme name=""みやび"">") < 0 Then
            Q1 = False
        End If
        If fundtext.IndexOf("<a:clrScheme name=""シック"">") < 0 Then
            Q1 = False
        End If
    End Function
    ''' <summary>
    ''' Keeps only the slides from 5 on, deleting 4 down to 1 so the indexes do not shift between
    ''' calls, then checks the axis markup in the chart text.
    ''' </summary>
    Private Function CheckQ519() As Boolean
        On Error Resume Next
        Q1 = True
        WindowsMinimize()
        MyApp.ActivePresentation.Slides(4).Delete()
        MyApp.ActivePresentation.Slides(3).Delete()
        MyApp.ActivePresentation.Slides(2).Delete()
        MyApp.ActivePresentation.Slides(1).Delete()

        Dim XMLFile As String = GetXMLTempFileName()
        MyApp.ActivePresentation.SaveAs(XMLFile, 11)
        Dim fundtext As String = ReadLineTextFileKeyword(XMLFile, "Chart")


        ' A maximum of 9900, a minimum of 9400 and a major unit of 50 give (9900 - 9400) / 50 = 10
        ' major intervals; any other scaling fails.
        If fundtext.IndexOf("<c:max val=""9900""/>") < 0 Then
            Q1 = False
        End If
        If fundtext.IndexOf("<c:min val=""9400""/>") < 0 Then
            Q1 = False
        End If
        If fundtext.IndexOf("<c:majorUnit val=""50""/>") < 0 Then
            Q1 = False
        End If
    End Function
    ''' <summary>
    ''' HideSlide lists the expected Hidden flag for each slide: slides 1, 5 and 6 hidden, slides 2
    ''' to 4 shown. The deck must have exactly six slides.
    ''' </summary>
    Private Function CheckQ520() As Boolean
        On Error Resume Next
        Q1 = True
        Dim HideSlide(5) As Boolean
        Dim i As Short
        HideSlide(0) = True
        HideSlide(1) = False
        HideSlide(2) = False
        HideSlide(3) = False
        HideSlide(4) = True
        HideSlide(5) = True
        If MyApp.ActivePresentation.Slides.Count <> 6 Then
            Q1 = False
        Else
            For i = 1 To 6
                If MyApp.ActivePresentation.Slides.Item(i).SlideShowTransition.Hidden <> HideSlide(i - 1) Then
                    Q1 = False
                End If
            Next
        End If
    End Function
    ''' <summary>
    ''' Checks a group of exactly 51 items on slide 3, shape 2.
    ''' </summary>
    Private Function CheckQ521() As Boolean
        On Error Resume Next
        Q1 = True

        If MyApp.ActivePresentation.Slides.Item(3).Shapes.Item(2).GroupItems.Count <> 51 Then
            Q1 = False
        Else
            Dim i As Integer, HiroshimaFrom As Integer = -1, FukuokaFrom As Integer = -1
            ' Scans items 45 to 51 for the two labels. Exit For stops at the second label, so the
            ' first label is found only if it comes earlier in the scan.
            For i = 45 To 51
                If MyApp.ActivePresentation.Slides.Item(3).Shapes.Item(2).GroupItems.Item(i).TextFrame.TextRange.Text = "広島営業所" Then
                    HiroshimaFrom = i
                End If
                If MyApp.ActivePresentation.Slides.Item(3).Shapes.Item(2).GroupItems.Item(i).TextFrame.TextRange.Text = "福岡営業所" Then
                    FukuokaFrom = i
                    Exit For
                End If
            Next
            ' Both indexes start at -1, so finding neither label compares -1 with -2 and fails. To
            ' pass, the two labels must sit in adjacent items, for example 50 and 51.
            If HiroshimaFrom <> FukuokaFrom - 1 Then
                Q1 = False
            Else
                ' The adjacent items are then compared by their Left positions through
                ' ValueCheckWithError, with 10 as the third argument.
                If ValueCheckWithError(MyApp.ActivePresentation.Slides.Item(3).Shapes.Item(2).GroupItems.Item(HiroshimaFrom).Left, MyApp.ActivePresentation.Slides.Item(3).Shapes.Item(2).GroupItems.Item(FukuokaFrom).Left, 10) = False Then
                    Q1 = False
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Slide 1, shape 4 must be type 16 before its media trim values are read; StartPoint 10000,
    ''' EndPoint 31000 and Length 31000 must all match exactly.
    ''' </summary>
    Private Function CheckQ522() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Slides(1).Shapes.Item(4).Type <> 16 Then
            Q1 = False
        Else
            If MyApp.ActivePresentation.Slides(1).Shapes.Item(4).MediaFormat.StartPoint <> 10000 Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides(1).Shapes.Item(4).MediaFormat.EndPoint <> 31000 Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides(1).Shapes.Item(4).MediaFormat.Length <> 31000 Then
                Q1 = False
            End If
        End If
    End Function
    ''' <summary>
    ''' Passes when exactly two presentations are open, the active one's name contains "p05-23" in
    ''' any case, and the name of either open presentation contains the given fragment.
    ''' </summary>
    Private Function CheckQ523() As Boolean
        On Error Resume Next
        Q1 = True

        If MyApp.Presentations.Count <> 2 Then
            Q1 = False
        Else

            If MyApp.ActivePresentation.Name.ToLower.IndexOf("p05-23") < 0 Then
                Q1 = False
            End If
            If MyApp.Presentations.Item(1).Name.IndexOf("BPシステム会社案内") < 0 And MyApp.Presentations.Item(2).Name.IndexOf("BPシステム会社案内") < 0 Then
                Q1 = False
            End If

        End If

        ' Unlike the other callers, this check calls WindowsMinimize after its tests rather than
        ' before them.
        WindowsMinimize()
    End Function
    ''' <summary>
    ''' Q1 starts False and becomes True only when both markers are found, in the right order, in
    ''' the saved chart markup.
    ''' </summary>
    Private Function CheckQ524() As Boolean
        On Error Resume Next
        Q1 = False

        ' Slides 8 to 5 and then 3 to 1 are deleted in descending order, so the original slide 4
        ' is the only one left when the deck is saved.
        MyApp.ActivePresentation.Slides(8).Delete()
        MyApp.ActivePresentation.Slides(7).Delete()
        MyApp.ActivePresentation.Slides(6).Delete()

        MyApp.ActivePresentation.Slides(5).Delete()
        MyApp.ActivePresentation.Slides(3).Delete()
        MyApp.ActivePresentation.Slides(2).Delete()
        MyApp.ActivePresentation.Slides(1).Delete()

        Dim XMLFile As String = GetXMLTempFileName()
        MyApp.ActivePresentation.SaveAs(XMLFile, 11)
        ' ReadLineTextFileKeyword is given the tag of the data point with idx 8 as its keyword,
        ' and both searches below run on the text it returns.
        Dim fundtext As String = ReadLineTextFileKeyword(XMLFile, "<c:pt idx=""8"">")
        Dim key1 As Integer, key2 As Integer
        key1 = fundtext.IndexOf("<c:dPt><c:idx val=""8""/>")
        key2 = fundtext.IndexOf("<a:solidFill><a:srgbClr val=""0070C0""/>")
        ' The colour fill must follow the data point marker within 160 characters. For example,
        ' key1 = 500 passes with key2 = 600 but fails with key2 = 700 or key2 = 400.
        If key1 > 0 And key2 > 0 Then
            Q1 = True
            If Not (key1 < key2 And key1 + 160 > key2) Then
                Q1 = False
            End If
        End If

    End Function
    ''' <summary>
    ''' On slide 1, each shape of type 13 must have AutoShapeType 5, reflection type -2 with blur 1
    ''' and a size of at least 20, and no visible shadow.
    ''' </summary>
    Private Function CheckQ525() As Boolean
        On Error Resume Next
        Q1 = True
        Dim i As Short
        Dim cnt As Integer = 0

        cnt = 0
        For i = 1 To MyApp.ActivePresentation.Slides.Item(1).Shapes.Count
            ' Other shapes are skipped and not counted, so cnt counts only type 13 shapes; exactly
            ' two of these, and four shapes in all, are required.
            If MyApp.ActivePresentation.Slides.Item(1).Shapes.Item(i).Type <> 13 Then Continue For
            If MyApp.ActivePresentation.Slides.Item(1).Shapes.Item(i).AutoShapeType <> 5 Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(1).Shapes.Item(i).Reflection.Type <> -2 Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(1).Shapes.Item(i).Reflection.Blur <> 1 Then
                Q1 = False
            End If

            If MyApp.ActivePresentation.Slides.Item(1).Shapes.Item(i).Reflection.Size < 20 Then
                Q1 = False
            End If

            If MyApp.ActivePresentation.Slides.Item(1).Shapes.Item(i).Shadow.Visible <> 0 Then
                Q1 = False
            End If
            cnt = cnt + 1
        Next

        If cnt <> 2 Then Q1 = False

        If MyApp.ActivePresentation.Slides.Item(1).Shapes.Count <> 4 Then
            Q1 = False
        End If
    End Function
    ''' <summary>
    ''' Requires slide size code 14 with orientation code 2.
    ''' </summary>
    Private Function CheckQ526() As Boolean
        On Error Resume Next
        Q1 = True

        If MyApp.ActivePresentation.PageSetup.SlideSize <> 14 Then
            Q1 = False
        End If

        If MyApp.ActivePresentation.PageSetup.SlideOrientation <> 2 Then
            Q1 = False
        End If

    End Function
    ''' <summary>
    ''' Reads PowerPointSpellingOptions under the current user's proofing key and tests a single bit
    ''' of it.
    ''' </summary>
    Private Function CheckQ527() As Boolean
        On Error Resume Next
        Q1 = False
        Dim imsp As Object = ""
        ' A missing or non-numeric value leaves the task failed.
        If 0 = RegOpenQueryValue(HKEY_CURRENT_USER, RegProofingTools, "PowerPointSpellingOptions", imsp) Then
            If True = IsNumeric(imsp) Then
                ' The mask of 2 makes that bit the only one that matters. For example, 6 And 2 = 2
                ' passes, while 5 And 2 = 0 fails.
                If (CInt(imsp) And 2) = 2 Then
                    Q1 = True
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Slide 3's main sequence must hold six effects in a fixed order, each identified by its
    ''' display name.
    ''' </summary>
    Private Function CheckQ528() As Boolean
        On Error Resume Next
        Q1 = True

        If MyApp.ActivePresentation.Slides.Item(3).TimeLine.MainSequence.Count <> 6 Then
            Q1 = False
        Else
            ' Effect 3 must target "Picture 4", be of type 68 and have trigger type 3. Effects 1,
            ' 2, 4 and 5 are matched by their text, and effect 6 by "Picture 3".
            If MyApp.ActivePresentation.Slides.Item(3).TimeLine.MainSequence.Item(3).DisplayName.IndexOf("Picture 4") < 0 Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(3).TimeLine.MainSequence.Item(3).EffectType <> 68 Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(3).TimeLine.MainSequence.Item(3).Timing.TriggerType <> 3 Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(3).TimeLine.MainSequence.Item(1).DisplayName.IndexOf("CO2排出量の削減（物流）") < 0 Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(3).TimeLine.MainSequence.Item(2).DisplayName.IndexOf("鉄道や海運による輸送") < 0 Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(3).TimeLine.MainSequence.Item(4).DisplayName.IndexOf("大型車両の導入") < 0 Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(3).TimeLine.MainSequence.Item(5).DisplayName.IndexOf("アイドリングストップ運動") < 0 Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(3).TimeLine.MainSequence.Item(6).DisplayName.IndexOf("Picture 3") < 0 Then
                Q1 = False
            End If

        End If
    End Function
    ''' <summary>
    ''' The shape on slide 3, shape 2 must first pass the size tests; only then are slides deleted
    ''' and the saved markup checked.
    ''' </summary>
    Private Function CheckQ529() As Boolean
        On Error Resume Next
        Q1 = True

        ' Height is tested against 305 with 20 as the third argument, and width against 499.124969
        ' with 5. ElseIf stops at the first failure.
        If ValueCheckWithError(MyApp.ActivePresentation.Slides.Item(3).Shapes.Item(2).Height, 305, 20) = False Then
            Q1 = False
        ElseIf ValueCheckWithError(MyApp.ActivePresentation.Slides.Item(3).Shapes.Item(2).Width, 499.124969, 5) = False Then
            Q1 = False
        Else
            WindowsMinimize()
            ' Deleting slides 6, 5, 4, 2 and 1 in that order leaves only the original slide 3.
            MyApp.ActivePresentation.Slides.Item(6).Delete()
            MyApp.ActivePresentation.Slides.Item(5).Delete()
            MyApp.ActivePresentation.Slides.Item(4).Delete()
            MyApp.ActivePresentation.Slides.Item(2).Delete()
            MyApp.ActivePresentation.Slides.Item(1).Delete()

            Dim TheXMLFile As String = GetXMLTempFileName()
            MyApp.ActivePresentation.SaveAs(TheXMLFile, 11)

            ' The blipFill element must set rotWithShape to 1, and the source rectangle's bottom
            ' value only has to begin with the digit 1.
            Dim fundtext As String = ReadElementTextFileKeyword(TheXMLFile, "p:blipFill")

            If fundtext.IndexOf("p:blipFill rotWithShape=""1"">") < 0 Then
                Q1 = False
            End If
            If fundtext.IndexOf("<a:srcRect b=""1") < 0 Then
                Q1 = False
            End If
        End If

    End Function
    ''' <summary>
    ''' Passes only when ShowType is 4.
    ''' </summary>
    Private Function CheckQ530() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.SlideShowSettings.ShowType <> 4 Then
            Q1 = False
        End If
    End Function
    ''' <summary>
    ''' Every slide must advance on click only: AdvanceOnTime 0, AdvanceTime 0 and AdvanceOnClick
    ''' -1.
    ''' </summary>
    Private Function CheckQ531() As Boolean
        On Error Resume Next
        Q1 = True
        Dim i As Integer
        For i = 1 To MyApp.ActivePresentation.Slides.Count

            If MyApp.ActivePresentation.Slides.Item(i).SlideShowTransition.AdvanceOnTime <> 0 Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(i).SlideShowTransition.AdvanceTime <> 0 Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(i).SlideShowTransition.AdvanceOnClick <> -1 Then
                Q1 = False
            End If
        Next
        ' The slide count is tested after the loop, so a deck of the wrong size still has its
        ' slides read but fails anyway.
        If MyApp.ActivePresentation.Slides.Count <> 8 Then
            Q1 = False
        End If
    End Function
    ''' <summary>
    ''' Checks picture settings on the original slide 3 by deleting the other slides and reading
    ''' image markup from the saved copy.
    ''' </summary>
    Private Function CheckQ532() As Boolean
        On Error Resume Next
        Q1 = True
        WindowsMinimize()
        ' After slides 6, 5, 4, 2 and 1 are deleted, the original slide 3 sits at index 1, which
        ' is why the width test below reads Slides(1).
        MyApp.ActivePresentation.Slides(6).Delete()
        MyApp.ActivePresentation.Slides(5).Delete()
        MyApp.ActivePresentation.Slides(4).Delete()

        MyApp.ActivePresentation.Slides(2).Delete()
        MyApp.ActivePresentation.Slides(1).Delete()

        Dim XMLFile As String = GetXMLTempFileName()
        MyApp.ActivePresentation.SaveAs(XMLFile, 11)

        Dim key1 As String = ReadElementTextFileKeyword(XMLFile, ":imgProps")
        'KEY <a14:sharpenSoften amount="-50000"/>

        If key1.IndexOf("<a14:sharpenSoften amount=""-50000""/>") < 0 Then
            Q1 = False
        End If

        'KEY <a:duotone><a:schemeClr val="accent1">
        Dim fundtext As String = ReadElementTextFileKeyword(XMLFile, "a:duotone")
        ' This test is inverted: finding the accent1 duotone at a position above 0 fails the task,
        ' so the picture must not carry that recolour.
        If fundtext.IndexOf("<a:schemeClr val=""accent1"">") > 0 Then
            Q1 = False
        End If

        ' The width is compared with 178.5, using 5 as the third argument of ValueCheckWithError.
        If ValueCheckWithError(MyApp.ActivePresentation.Slides(1).Shapes.Item(3).Width, 178.5, 5) = False Then
            Q1 = False
        End If

    End Function
    ''' <summary>
    ''' Every slide must advance both on click and on time, with an AdvanceTime of at least 0.1, and
    ''' every effect in its main sequence must have a nonzero duration.
    ''' </summary>
    Private Function CheckQ533() As Boolean
        On Error Resume Next
        Q1 = True
        Dim i As Short, j As Short
        For i = 1 To MyApp.ActivePresentation.Slides.Count
            If MyApp.ActivePresentation.Slides.Item(i).SlideShowTransition.AdvanceOnClick <> -1 Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(i).SlideShowTransition.AdvanceOnTime <> -1 Then
                Q1 = False
            End If
            ' CDbl makes the comparison numeric. For example, 0.05 fails, while 0.1 and 3 pass.
            If CDbl(MyApp.ActivePresentation.Slides.Item(i).SlideShowTransition.AdvanceTime) < 0.1 Then
                Q1 = False
            End If
            For j = 1 To MyApp.ActivePresentation.Slides.Item(i).TimeLine.MainSequence.Count
                If MyApp.ActivePresentation.Slides.Item(i).TimeLine.MainSequence.Item(j).Timing.Duration = 0 Then
                    Q1 = False
                End If
            Next
        Next
    End Function
    ''' <summary>
    ''' Window 1 must be in view type 3 at a zoom of 80.
    ''' </summary>
    Private Function CheckQ534() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Windows(1).View.Type <> 3 Then
            Q1 = False
        End If

        If MyApp.ActivePresentation.Windows(1).View.Zoom <> 80 Then
            Q1 = False
        End If
    End Function
    ''' <summary>
    ''' Slide 5's main sequence is checked by position: effect 1 is type 48 at 0.5, effects 2 to 7
    ''' are type 2 at 0.5 each, and effect 8 is type 59 at 1. A sequence shorter than eight makes
    ''' Item(8) fail, which resumes into Q1 = False.
    ''' </summary>
    Private Function CheckQ535() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Slides.Item(5).TimeLine.MainSequence.Item(8).EffectType <> 59 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides.Item(5).TimeLine.MainSequence.Item(8).Timing.Duration <> 1 Then
            Q1 = False
        End If
        Dim i As Short
        For i = 2 To 7
            If MyApp.ActivePresentation.Slides.Item(5).TimeLine.MainSequence.Item(i).EffectType <> 2 Then
                Q1 = False
            End If

            If MyApp.ActivePresentation.Slides.Item(5).TimeLine.MainSequence.Item(i).Timing.Duration <> 0.5 Then
                Q1 = False
            End If
        Next


        If MyApp.ActivePresentation.Slides.Item(5).TimeLine.MainSequence.Item(1).EffectType <> 48 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides.Item(5).TimeLine.MainSequence.Item(1).Timing.Duration <> 0.5 Then
            Q1 = False
        End If
    End Function
    ''' <summary>
    ''' Deletes slides 3 to 1 so the saved copy starts at the original slide 4, then checks three
    ''' fill fragments in the text read for c:sideWall.
    ''' </summary>
    Private Function CheckQ536() As Boolean
        On Error Resume Next
        Q1 = True
        WindowsMinimize()
        MyApp.ActivePresentation.Slides(3).Delete()
        MyApp.ActivePresentation.Slides(2).Delete()
        MyApp.ActivePresentation.Slides(1).Delete()

        Dim XMLFile As String = GetXMLTempFileName()
        MyApp.ActivePresentation.SaveAs(XMLFile, 11)
        Dim fundtext As String = ReadElementTextFileKeyword(XMLFile, "c:sideWall")
        'KEY <a:solidFill><a:schemeClr val="accent4"/></a:solidFill>
        If fundtext.IndexOf("<a:solidFill><a:schemeClr val=""accent4""/></a:solidFill>") < 0 Then
            Q1 = False
        End If

        'KEY <a:srgbClr val="4E3B30"><a:alpha val="60000"/></a:srgbClr>
        If fundtext.IndexOf("<a:srgbClr val=""4E3B30""><a:alpha val=""60000""/></a:srgbClr>") < 0 Then
            Q1 = False
        End If
        'KEY <a:gs pos="0"><a:schemeClr val="accent4"><a:tint val="30000"/><a:satMod val="250000"/></a:schemeClr></a:gs>

        If fundtext.IndexOf("<a:gs pos=""0""><a:schemeClr val=""accent4""><a:tint val=""30000""/><a:satMod val=""250000""/></a:schemeClr>") < 0 Then
            Q1 = False
        End If
    End Function
    ''' <summary>
    ''' Compares body text formatting between slide 2 and slide 3, using shape 2 on each.
    ''' </summary>
    Private Function CheckQ537() As Boolean
        On Error Resume Next
        Q1 = True
        ' On slide 2, paragraph 1 needs SpaceAfter 12 and SpaceBefore 6, and paragraph 2 needs
        ' SpaceAfter 0 and SpaceBefore 6.
        If MyApp.ActivePresentation.Slides.Item(2).Shapes.Item(2).TextFrame.TextRange.Paragraphs(1, -1).ParagraphFormat.SpaceAfter <> 12 Then
            Q1 = False
        End If
        ' Slide 3's first paragraph must match slide 2's in text, font colour and SpaceAfter.
        If MyApp.ActivePresentation.Slides.Item(3).Shapes.Item(2).TextFrame.TextRange.Paragraphs(1, -1).Text <> MyApp.ActivePresentation.Slides.Item(2).Shapes.Item(2).TextFrame.TextRange.Paragraphs(1, -1).Text Then
            Q1 = False
        End If

        If MyApp.ActivePresentation.Slides.Item(2).Shapes.Item(2).TextFrame.TextRange.Paragraphs(1, -1).Font.Color.RGB <> MyApp.ActivePresentation.Slides.Item(3).Shapes.Item(2).TextFrame.TextRange.Paragraphs(1, -1).Font.Color.RGB Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides.Item(2).Shapes.Item(2).TextFrame.TextRange.Paragraphs(1, -1).ParagraphFormat.SpaceAfter <> MyApp.ActivePresentation.Slides.Item(3).Shapes.Item(2).TextFrame.TextRange.Paragraphs(1, -1).ParagraphFormat.SpaceAfter Then
            Q1 = False
        End If

        If MyApp.ActivePresentation.Slides.Item(2).Shapes.Item(2).TextFrame.TextRange.Paragraphs(1, -1).ParagraphFormat.SpaceBefore <> 6 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides.Item(2).Shapes.Item(2).TextFrame.TextRange.Paragraphs(2, -1).ParagraphFormat.SpaceAfter <> 0 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides.Item(2).Shapes.Item(2).TextFrame.TextRange.Paragraphs(2, -1).ParagraphFormat.SpaceBefore <> 6 Then
            Q1 = False
        End If
    End Function
    ''' <summary>
    ''' Passes when the active presentation's name contains "p05" and the named file in the folder
    ''' returned for FolderType.Document exists with the expected size.
    ''' </summary>
    Private Function CheckQ538() As Boolean
        On Error Resume Next
        Q1 = True
        Dim FileName As String = "堀川めぐり.pptx"
        Dim MyPath As String = GetFolderPath(FolderType.Document) & "\" & FileName

        If MyApp.ActivePresentation.Name.ToLower.IndexOf("p05") < 0 Then
            Q1 = False
        End If

        If Not FileExist(MyPath) Then
            Q1 = False
        Else
            Dim size As Integer
            size = Get_File_Size(MyPath)

            ' 325120 is exactly a quarter of 1300480, and it is passed as the third argument of
            ' ValueCheckWithError.
            If ValueCheckWithError(size, 1300480, 325120) = False Then
                Q1 = False
            End If
        End If

    End Function
    ''' <summary>
    ''' Picks which open presentation to inspect, then requires seven slides, with slide 7 holding
    ''' exactly two shapes: shape 1's text contains the given word and shape 2 is SmartArt.
    ''' </summary>
    Private Function CheckQ539() As Boolean
        On Error Resume Next
        Q1 = True

        Dim FigureFrom As Short = 1
        ' The second presentation is used only when more than one is open and the first one's
        ' name, in lower case, lacks "p05".
        If MyApp.Presentations.Count > 1 And MyApp.Presentations.Item(1).Name.ToLower.IndexOf("p05") < 0 Then
            FigureFrom = 2
        End If

        If MyApp.Presentations.Item(FigureFrom).Slides.Count <> 7 Then
            Q1 = False
        Else
            If MyApp.Presentations.Item(FigureFrom).Slides.Item(7).Shapes.Count <> 2 Then
                Q1 = False
            Else
                If MyApp.Presentations.Item(FigureFrom).Slides.Item(7).Shapes.Item(1).TextFrame.TextRange.Text.IndexOf("組織図") < 0 Then
                    Q1 = False
                End If
                If MyApp.Presentations.Item(FigureFrom).Slides.Item(7).Shapes.Item(2).HasSmartArt <> True Then
                    Q1 = False
                End If
            End If
            ' Slide 6's first shape must also contain the given text; this is checked whenever
            ' there are seven slides, even if the slide 7 tests already failed.
            If MyApp.Presentations.Item(FigureFrom).Slides.Item(6).Shapes.Item(1).TextFrame.TextRange.Text.IndexOf("会社概要") < 0 Then
                Q1 = False
            End If
        End If
    End Function
    ''' <summary>
    ''' Slide 3 must hold exactly three shapes, the third a table of three rows and two columns,
    ''' with the given header texts in row 1 and checks on the first cell of row 2.
    ''' </summary>
    Private Function CheckQ540() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Slides.Item(3).Shapes.Count <> 3 Then
            Q1 = False
        ElseIf MyApp.ActivePresentation.Slides.Item(3).Shapes.Item(3).HasTable <> True Then
            Q1 = False
        Else
            If MyApp.ActivePresentation.Slides.Item(3).Shapes.Item(3).Table.Rows.Count <> 3 Then
                Q1 = False
            End If

            If MyApp.ActivePresentation.Slides.Item(3).Shapes.Item(3).Table.Columns.Count <> 2 Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(3).Shapes.Item(3).Table.Rows.Item(1).Cells.Item(1).Shape.TextFrame.TextRange.Text <> "部門" Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(3).Shapes.Item(3).Table.Rows.Item(1).Cells.Item(2).Shape.TextFrame.TextRange.Text <> "応募条件" Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(3).Shapes.Item(3).Table.Rows.Item(2).Cells.Item(1).Shape.TextFrame.TextRange.Text <> "" Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides.Item(3).Shapes.Item(3).Table.Rows.Item(2).Cells.Item(1).Shape.TextFrame.TextRange.Text <> "" Then
                Q1 = False
            End If


        End If
    End Function
End Module
