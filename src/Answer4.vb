' Grades forty PowerPoint exercises by inspecting the running application's active presentation,
' files on disk and one registry value. CheckQ4 maps a zero-based question index to one of
' CheckQ401 to CheckQ440, each of which sets the shared flag Q1, and CheckQ4 returns that flag.
' Every check runs under On Error Resume Next, so a missing slide, shape or file raises nothing to
' the caller and the flag keeps its last value. Several checks change the presentation: they
' delete slides, call SaveAs to a name from GetXMLTempFileName and search the saved file's text,
' so the presentation is left altered afterwards.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop.PowerPoint

Module Answer4
    ''' <summary>
    ''' Returns the result of one exercise check, picked by a zero-based index. The result always
    ''' comes from Q1, which the chosen check sets, so the value assigned to CheckQ4 inside the
    ''' Select is replaced on the last line.
    ''' </summary>
    Public Function CheckQ4(ByVal QuestionIndex As Short) As Boolean
        ' Shifts the zero-based index to the one-based case numbers. Index 0 runs CheckQ401 and
        ' index 39 runs CheckQ440. Because the parameter is ByVal, the caller's variable is not
        ' changed.
        QuestionIndex = QuestionIndex + 1
        ' Resets the flag first, so an index outside 0..39 matches no case and returns False. For
        ' example, index 40 becomes 41 and no case matches.
        Q1 = False
        Select Case QuestionIndex
            Case 1
                CheckQ4 = CheckQ401
            Case 2
                CheckQ4 = CheckQ402
            Case 3
                CheckQ4 = CheckQ403
            Case 4
                CheckQ4 = CheckQ404
            Case 5
                CheckQ4 = CheckQ405
            Case 6
                CheckQ4 = CheckQ406
            Case 7
                CheckQ4 = CheckQ407
            Case 8
                CheckQ4 = CheckQ408
            Case 9
                CheckQ4 = CheckQ409
            Case 10
                CheckQ4 = CheckQ410
            Case 11
                CheckQ4 = CheckQ411
            Case 12
                CheckQ4 = CheckQ412
            Case 13
                CheckQ4 = CheckQ413
            Case 14
                CheckQ4 = CheckQ414
            Case 15
                CheckQ4 = CheckQ415
            Case 16
                CheckQ4 = CheckQ416
            Case 17
                CheckQ4 = CheckQ417
            Case 18
                CheckQ4 = CheckQ418
            Case 19
                CheckQ4 = CheckQ419
            Case 20
                CheckQ4 = CheckQ420
            Case 21
                CheckQ4 = CheckQ421
            Case 22
                CheckQ4 = CheckQ422
            Case 23
                CheckQ4 = CheckQ423
            Case 24
                CheckQ4 = CheckQ424
            Case 25
                CheckQ4 = CheckQ425
            Case 26
                CheckQ4 = CheckQ426
            Case 27
                CheckQ4 = CheckQ427
            Case 28
                CheckQ4 = CheckQ428
            Case 29
                CheckQ4 = CheckQ429
            Case 30
                CheckQ4 = CheckQ430
            Case 31
                CheckQ4 = CheckQ431
            Case 32
                CheckQ4 = CheckQ432
            Case 33
                CheckQ4 = CheckQ433
            Case 34
                CheckQ4 = CheckQ434
            Case 35
                CheckQ4 = CheckQ435
            Case 36
                CheckQ4 = CheckQ436
            Case 37
                CheckQ4 = CheckQ437
            Case 38
                CheckQ4 = CheckQ438
            Case 39
                CheckQ4 = CheckQ439
            Case 40
                CheckQ4 = CheckQ440
        End Select
        ' Q1 is the value each CheckQ4xx left behind. Their own return values are not used here.
        CheckQ4 = Q1
    End Function

    ''' <summary>
    ''' Passes only when the presentation has exactly six slides, slides 5 and 6 carry the two
    ''' expected titles, and the two slides' matching shapes line up. Shape 1 lines up on Left, and
    ''' shape 2 lines up on Left and Width, each through ValueCheckWithError with a third argument
    ''' of 5.
    ''' </summary>
    Private Function CheckQ401() As Boolean
        On Error Resume Next
        Q1 = True
        ' The slide-count test guards the later Slides(5) and Slides(6) lookups. With fewer than
        ' six slides, the shape checks are never reached.
        If MyApp.ActivePresentation.Slides.Count <> 6 Then
            Q1 = False
        Else
            If MyApp.ActivePresentation.Slides(6).Shapes(1).TextFrame.TextRange.Text <> "音楽（西洋）" Then
                Q1 = False
            End If
            If ValueCheckWithError(MyApp.ActivePresentation.Slides(5).Shapes(1).Left, MyApp.ActivePresentation.Slides(6).Shapes(1).Left, 5) = False Then
                Q1 = False
            End If
            If ValueCheckWithError(MyApp.ActivePresentation.Slides(5).Shapes(2).Left, MyApp.ActivePresentation.Slides(6).Shapes(2).Left, 5) = False Then
                Q1 = False
            End If
            If ValueCheckWithError(MyApp.ActivePresentation.Slides(5).Shapes(2).Width, MyApp.ActivePresentation.Slides(6).Shapes(2).Width, 5) = False Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides(5).Shapes(1).TextFrame.TextRange.Text <> "音楽（東洋）" Then
                Q1 = False
            End If
        End If

    End Function
    ''' <summary>
    ''' Looks for an exported image file in the folder returned by GetFolderPath(39) and compares
    ''' its size with 7161 through ValueCheckWithError, using a third argument of 1024. A missing
    ''' file fails without a size read.
    ''' </summary>
    Private Function CheckQ402() As Boolean
        On Error Resume Next
        Q1 = True
        Dim FilePath As String
        Dim TempFileName As String
        Dim FileSize As Integer

        TempFileName = "かぶと.jpg"
        FilePath = GetFolderPath(39) & "\" & TempFileName

        If FileExist(FilePath) = False Then
            Q1 = False
        Else
            FileSize = Get_File_Size(FilePath)
            If ValueCheckWithError(FileSize, 7161, 1024) = False Then
                Q1 = False
            End If
        End If
    End Function
    ''' <summary>
    ''' Checks that shape 1 on slide 3 lays its text out in exactly two columns, with a column
    ''' spacing compared to 22.677166 through ValueCheckWithError (third argument 1).
    ''' </summary>
    Private Function CheckQ403() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Slides(3).Shapes(1).TextFrame2.Column.Number <> 2 Then
            Q1 = False
        End If
        If ValueCheckWithError(MyApp.ActivePresentation.Slides(3).Shapes(1).TextFrame2.Column.Spacing, 22.677166, 1) = False Then
            Q1 = False
        End If
    End Function
    ''' <summary>
    ''' Unlike most checks, the flag starts False here. Only a successful registry read of a numeric
    ''' DefaultFormat equal to 0 sets it True. Any other outcome, including a failed read or a
    ''' non-numeric value, leaves it False.
    ''' </summary>
    Private Function CheckQ404() As Boolean
        On Error Resume Next
        Q1 = False
        Dim DefaultFormat As Object
        ' Starts as an empty string, so a query that fills nothing makes IsNumeric fail and keeps
        ' the result False.
        DefaultFormat = ""
        If RegOpenQueryValue(HKEY_CURRENT_USER, RegOptions, "DefaultFormat", DefaultFormat) = ERROR_SUCCESS Then
            If IsNumeric(DefaultFormat) = True Then
                If CInt(DefaultFormat) = 0 Then Q1 = True
            End If
        End If
    End Function
    ''' <summary>
    ''' Inspects shape 4 on slide 2 as a line. The colour must be both RGB 0 and theme Text1, with
    ''' weight 3, a system-dot dash and no arrowhead at either end. Its Left and Top must sit near
    ''' fixed values (third argument 4), and its height must be near 0 (third argument 1), which
    ''' makes it horizontal.
    ''' </summary>
    Private Function CheckQ405() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Slides(2).Shapes(4).Line.ForeColor.RGB <> 0 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(2).Shapes(4).Line.ForeColor.ObjectThemeColor <> MsoThemeColorIndex.msoThemeColorText1 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(2).Shapes(4).Line.Weight <> 3 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(2).Shapes(4).Line.DashStyle <> MsoLineDashStyle.msoLineSysDot Then
            Q1 = False
        End If
        If ValueCheckWithError(MyApp.ActivePresentation.Slides(2).Shapes(4).Left, 189.560242, 4) = False Then
            Q1 = False
        End If

        If ValueCheckWithError(MyApp.ActivePresentation.Slides(2).Shapes(4).Top, 268.9562, 4) = False Then
            Q1 = False
        End If
        If ValueCheckWithError(MyApp.ActivePresentation.Slides(2).Shapes(4).Height, 0, 1) = False Then
            Q1 = False
        End If
        If Not (MyApp.ActivePresentation.Slides(2).Shapes(4).Line.BeginArrowheadStyle = MsoArrowheadStyle.msoArrowheadNone) Then
            Q1 = False
        End If
        If Not (MyApp.ActivePresentation.Slides(2).Shapes(4).Line.EndArrowheadStyle = MsoArrowheadStyle.msoArrowheadNone) Then
            Q1 = False
        End If
    End Function
    ''' <summary>
    ''' Verifies the merge layout of the table in shape 2 on slide 3, row by row and then column by
    ''' column, and then checks the text and anchoring of one cell. The expected arrays are indexed
    ''' by row or column number minus one, so the table is expected to have seven rows and five
    ''' columns.
    ''' </summary>
    Private Function CheckQ406() As Boolean
        On Error Resume Next
        Q1 = True
        Dim j As Short
        Dim RowsCount As Short
        Dim ColumnsCount As Short
        ' Each entry is the number of distinct horizontal positions expected across that row. A 2
        ' means the row's cells start at only two different Left values.
        Dim RowExpectedOrder() As Integer = {2, 5, 5, 5, 5, 5, 1}
        Dim ColumnExpectedOrder() As Integer = {7, 7, 7, 7, 4}
        For RowsCount = 1 To MyApp.ActivePresentation.Slides(3).Shapes(2).Table.Rows.Count
            ' j counts how many times a cell's Left is greater than the Left of the cell before
            ' it, starting from 1 for the first cell. For example, Lefts of 10, 10, 10, 200, 200
            ' give j = 2, because merged cells share a position and add nothing.
            j = 1
            For ColumnsCount = 2 To MyApp.ActivePresentation.Slides(3).Shapes(2).Table.Rows(RowsCount).Cells.Count
                If MyApp.ActivePresentation.Slides(3).Shapes(2).Table.Rows(RowsCount).Cells(ColumnsCount).Shape.Left > MyApp.ActivePresentation.Slides(3).Shapes(2).Table.Rows(RowsCount).Cells(ColumnsCount - 1).Shape.Left Then
                    j = j + 1
                End If
            Next
            If j <> RowExpectedOrder(RowsCount - 1) Then Q1 = False
        Next

        ' The same counting is done down each column using Top. A column whose seven cells all
        ' have increasing Top values gives j = 7.
        For ColumnsCount = 1 To MyApp.ActivePresentation.Slides(3).Shapes(2).Table.Columns.Count
            j = 1
            For RowsCount = 2 To MyApp.ActivePresentation.Slides(3).Shapes(2).Table.Columns(ColumnsCount).Cells.Count
                If MyApp.ActivePresentation.Slides(3).Shapes(2).Table.Columns(ColumnsCount).Cells(RowsCount).Shape.Top > MyApp.ActivePresentation.Slides(3).Shapes(2).Table.Columns(ColumnsCount).Cells(RowsCount - 1).Shape.Top Then
                    j = j + 1
                End If
            Next
            If j <> ColumnExpectedOrder(ColumnsCount - 1) Then Q1 = False
        Next

        ' Row 3, cell 5 must hold the exact text, be anchored vertically in the middle, and have
        ' no horizontal anchor.
        If MyApp.ActivePresentation.Slides(3).Shapes(2).Table.Rows(3).Cells(5).Shape.TextFrame.TextRange.Text <> "プラス300円" Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(3).Shapes(2).Table.Rows(3).Cells(5).Shape.TextFrame.VerticalAnchor <> MsoVerticalAnchor.msoAnchorMiddle Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(3).Shapes(2).Table.Rows(3).Cells(5).Shape.TextFrame.HorizontalAnchor <> MsoHorizontalAnchor.msoAnchorNone Then
            Q1 = False
        End If
    End Function
    ''' <summary>
    ''' Slide 4 must have no comments, a notes page and exactly three shapes, and slide 3 must keep
    ''' exactly one comment.
    ''' </summary>
    Private Function CheckQ407() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Slides(4).Comments.Count <> 0 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(3).Comments.Count <> 1 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(4).HasNotesPage <> MsoTriState.msoTrue Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(4).Shapes.Count <> 3 Then
            Q1 = False
        End If
    End Function
    ''' <summary>
    ''' Slides 3 and 5 must have a visible, untiled, user-defined picture background. Slides 1, 2,
    ''' 4, 6, 7 and 8 must have a visible horizontal gradient. Only when all of that holds does the
    ''' picture content itself get checked, by saving a copy.
    ''' </summary>
    Private Function CheckQ408() As Boolean
        On Error Resume Next
        Q1 = True
        Dim ItemIndex As Integer
        Dim ShapeArray() As Integer = {3, 5}
        Dim ShapeArray1() As Integer = {1, 2, 4, 6, 7, 8}
        For Each ItemIndex In ShapeArray
            If MyApp.ActivePresentation.Slides(ItemIndex).Background(1).Fill.Visible <> MsoTriState.msoTrue Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides(ItemIndex).Background(1).Fill.Type <> MsoFillType.msoFillPicture Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides(ItemIndex).Background(1).Fill.TextureType <> MsoTextureType.msoTextureUserDefined Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides(ItemIndex).Background(1).Fill.TextureTile <> MsoTriState.msoFalse Then
                Q1 = False
            End If
        Next
        For Each ItemIndex In ShapeArray1
            If MyApp.ActivePresentation.Slides(ItemIndex).Background(1).Fill.Visible <> MsoTriState.msoTrue Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides(ItemIndex).Background(1).Fill.Type <> MsoFillType.msoFillGradient Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides(ItemIndex).Background(1).Fill.GradientStyle <> MsoGradientStyle.msoGradientHorizontal Then
                Q1 = False
            End If
        Next
        ' The deletions go from the highest index downwards so the remaining indexes do not shift.
        ' After them, the original slide 3 is the only slide left.
        If Q1 = True Then
            WindowsMinimize()
            MyApp.ActivePresentation.Slides(8).Delete()
            MyApp.ActivePresentation.Slides(7).Delete()
            MyApp.ActivePresentation.Slides(6).Delete()
            MyApp.ActivePresentation.Slides(5).Delete()
            MyApp.ActivePresentation.Slides(4).Delete()
            MyApp.ActivePresentation.Slides(2).Delete()
            MyApp.ActivePresentation.Slides(1).Delete()
            Dim strTempFileName As String
            strTempFileName = GetXMLTempFileName()
            ' SaveAs writes the one-slide presentation to the temporary name. The text found for
            ' the embedded image key is then searched for the expected opening of the image data.
            MyApp.ActivePresentation.SaveAs(strTempFileName, PpSaveAsFileType.ppSaveAsDefault)
            Dim Values As String
            Values = ReadLineTextFileKeyword(strTempFileName, "/ppt/media/image1.jpg")
            If Values.IndexOf("<pkg:binaryData>/9j/4AAQSkZJRgABAQEASABIAAD/4ReSRXhpZgAATU0AKgAAAAgABAESAAMAAAABAAEAAAEyAAIA") < 0 Then
                Q1 = False
            End If
            ' Removes the last remaining slide. This leaves the presentation, now under the
            ' temporary name, empty.
            MyApp.ActivePresentation.Slides(1).Delete()
        End If

    End Function
    ''' <summary>
    ''' Requires the chart in shape 2 on slide 3 to be a line-with-markers chart. It then isolates
    ''' slide 3, saves it and checks the chart's text for the green series line.
    ''' </summary>
    Private Function CheckQ409() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Slides(3).Shapes(2).Chart.ChartType <> Microsoft.Office.Core.XlChartType.xlLineMarkers Then
            Q1 = False
        Else
            WindowsMinimize()
            MyApp.ActivePresentation.Slides(8).Delete()
            MyApp.ActivePresentation.Slides(7).Delete()
            MyApp.ActivePresentation.Slides(6).Delete()
            MyApp.ActivePresentation.Slides(5).Delete()
            MyApp.ActivePresentation.Slides(4).Delete()
            MyApp.ActivePresentation.Slides(2).Delete()
            MyApp.ActivePresentation.Slides(1).Delete()
            Dim strTempFileName As String
            strTempFileName = GetXMLTempFileName()
            MyApp.ActivePresentation.SaveAs(strTempFileName, PpSaveAsFileType.ppSaveAsDefault)
            Dim ValueString As String
            Dim nPos, nPos1, nPos2 As Integer
            ' The three positions are measured inside the text that ReadLineTextFileKeyword
            ' returns for the colour key.
            ValueString = ReadLineTextFileKeyword(strTempFileName, "00B050")
            nPos = ValueString.IndexOf("<c:v>指先</c:v>")
            nPos1 = ValueString.IndexOf("<c:spPr><a:ln><a:solidFill><a:srgbClr val=""00B050""/></a:solidFill></a:ln></c:spPr>")

            ' Passes only if the green line formatting exists, comes after the series name, and
            ' starts within 100 characters of it. For example, a name at 1000 and formatting at
            ' 1060 passes, while formatting at 1150 fails because 1000 + 100 < 1150.
            If nPos1 < 0 Or nPos > nPos1 Or nPos + 100 < nPos1 Then
                Q1 = False
            End If

            ' A second use of the same colour more than 50 characters after the first means
            ' another element is green too, and that fails.
            nPos2 = ValueString.IndexOf("val=""00B050""", nPos1 + 50)
            If nPos2 > 0 Then Q1 = False

            MyApp.ActivePresentation.Slides(1).Delete()

        End If

    End Function
    ''' <summary>
    ''' The show must run on slide timings and loop until stopped. Slides 1 to 4 must each advance
    ''' automatically after at least 2.5 seconds. Slides after the fourth are not examined.
    ''' </summary>
    Private Function CheckQ410() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.SlideShowSettings.AdvanceMode <> Microsoft.Office.Interop.PowerPoint.PpSlideShowAdvanceMode.ppSlideShowUseSlideTimings Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.SlideShowSettings.LoopUntilStopped <> MsoTriState.msoTrue Then
            Q1 = False
        End If
        For i As Short = 1 To 4
            If MyApp.ActivePresentation.Slides(i).SlideShowTransition.AdvanceOnTime <> MsoTriState.msoTrue Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides(i).SlideShowTransition.AdvanceTime < 2.5 Then
                Q1 = False
            End If
        Next
    End Function
    ''' <summary>
    ''' Slide 1 must have exactly two animation effects. The second must be effect type 120, started
    ''' after the previous one, and the first must be a fly effect. The count test comes first so
    ''' that Item(2) exists.
    ''' </summary>
    Private Function CheckQ411() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Slides(1).TimeLine.MainSequence.Count <> 2 Then
            Q1 = False
        Else
            If MyApp.ActivePresentation.Slides(1).TimeLine.MainSequence.Item(2).EffectType <> 120 Then Q1 = False
            If MyApp.ActivePresentation.Slides(1).TimeLine.MainSequence.Item(2).Timing.TriggerType <> Microsoft.Office.Interop.PowerPoint.MsoAnimTriggerType.msoAnimTriggerAfterPrevious Then Q1 = False
            If MyApp.ActivePresentation.Slides(1).TimeLine.MainSequence.Item(1).EffectType <> MsoAnimEffect.msoAnimEffectFly Then Q1 = False

        End If
    End Function
    ''' <summary>
    ''' Slide 1 must keep an advance time of exactly 0. Every later slide must have at least 0.5
    ''' seconds, so a one-slide presentation passes on slide 1 alone.
    ''' </summary>
    Private Function CheckQ412() As Boolean
        On Error Resume Next
        Q1 = True
        Dim i As Short
        If MyApp.ActivePresentation.Slides(1).SlideShowTransition.AdvanceTime <> 0 Then
            Q1 = False
        End If
        For i = 2 To MyApp.ActivePresentation.Slides.Count
            If MyApp.ActivePresentation.Slides(i).SlideShowTransition.AdvanceTime < 0.5 Then
                Q1 = False
            End If
        Next
    End Function
    ''' <summary>
    ''' Shape 2 on slide 2 must have its aspect ratio locked, a slope top bevel, and a width and
    ''' height near fixed values (third argument 1).
    ''' </summary>
    Private Function CheckQ413() As Boolean
        On Error Resume Next
        Q1 = True
        If ValueCheckWithError(MyApp.ActivePresentation.Slides(2).Shapes(2).Width, 510.2362, 1) = False Then
            Q1 = False
        End If
        If ValueCheckWithError(MyApp.ActivePresentation.Slides(2).Shapes(2).Height, 287.007874, 1) = False Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(2).Shapes(2).LockAspectRatio <> MsoTriState.msoTrue Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(2).Shapes(2).ThreeD.BevelTopType <> MsoBevelType.msoBevelSlope Then
            Q1 = False
        End If
    End Function
    ''' <summary>
    ''' Shape 1 on slide 1 must use the second preset text effect, with a hidden text fill, warp
    ''' format 18 and a wave-2 text shape.
    ''' </summary>
    Private Function CheckQ414() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Slides(1).Shapes(1).TextFrame2.WordArtFormat <> MsoPresetTextEffect.msoTextEffect2 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(1).Shapes(1).TextFrame2.TextRange.Font.Fill.Visible <> MsoTriState.msoFalse Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(1).Shapes(1).TextFrame2.WarpFormat <> MsoWarpFormat.msoWarpFormat18 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(1).Shapes(1).TextEffect.PresetShape <> MsoPresetTextEffectShape.msoTextEffectShapeWave2 Then
            Q1 = False
        End If

    End Function
    ''' <summary>
    ''' Uses substring searches rather than equality, so extra text around the phrases still passes.
    ''' Slide 1's text must contain the phrase followed by a full-width space, and slide 2's text
    ''' must contain the longer phrase.
    ''' </summary>
    Private Function CheckQ415() As Boolean
        On Error Resume Next
        Q1 = True
        Dim text1 As String
        Dim text2 As String
        Dim Values As String
        Dim Values1 As String
        text1 = MyApp.ActivePresentation.Slides(1).Shapes(1).TextFrame.TextRange.Text
        text2 = MyApp.ActivePresentation.Slides(2).Shapes(1).TextFrame.TextRange.Text

        Values = "My Resort　"
        Values1 = "さまにMy Resortとして"
        If text2.IndexOf(Values1) < 0 Then
            Q1 = False
        End If
        If text1.IndexOf(Values) < 0 Then
            Q1 = False
        End If

    End Function
    ''' <summary>
    ''' Shape 1 on slide 4 must end horizontally at or before shape 2 begins. Shape 2's width must
    ''' be near 192 (third argument 10). Only then is the picture effect checked by saving slide 4
    ''' alone.
    ''' </summary>
    Private Function CheckQ416() As Boolean
        On Error Resume Next
        Q1 = True

        ' Right edge = Left + Width. For example, Left 50 and Width 100 give 150, which fails if
        ' shape 2 starts at 140.
        If MyApp.ActivePresentation.Slides(4).Shapes(1).Left + MyApp.ActivePresentation.Slides(4).Shapes(1).Width > MyApp.ActivePresentation.Slides(4).Shapes(2).Left Then
            Q1 = False
        ElseIf ValueCheckWithError(MyApp.ActivePresentation.Slides(4).Shapes(2).Width, 192, 10) = False Then
            Q1 = False
        Else
            WindowsMinimize()
            ' Deleting slides 3, 2 and 1 leaves the original slide 4 as the only slide before the
            ' save.
            MyApp.ActivePresentation.Slides(3).Delete()
            MyApp.ActivePresentation.Slides(2).Delete()
            MyApp.ActivePresentation.Slides(1).Delete()


            Dim TempFileName As String
            Dim text As String
            TempFileName = GetXMLTempFileName()
            MyApp.ActivePresentation.SaveAs(TempFileName, PpSaveAsFileType.ppSaveAsDefault)
            text = ReadLineTextFileKeyword(TempFileName, "imgEffect")


            ' The saved text must show a soften amount of -50000 and a picture fill that rotates
            ' with the shape.
            If text.IndexOf(":sharpenSoften amount=""-50000""/>") < 0 Then
                Q1 = False
            End If
            If text.IndexOf("<p:blipFill rotWithShape=""1"">") < 0 Then
                Q1 = False
            End If
            MyApp.ActivePresentation.Slides(1).Delete()
        End If
    End Function
    ''' <summary>
    ''' Slide 1 must wipe in from the left over 5 seconds and have no animations. Every other slide
    ''' must have no transition effect at all.
    ''' </summary>
    Private Function CheckQ417() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Slides(1).SlideShowTransition.EntryEffect <> Microsoft.Office.Interop.PowerPoint.PpEntryEffect.ppEffectWipeLeft Then Q1 = False
        If MyApp.ActivePresentation.Slides(1).SlideShowTransition.Duration <> 5 Then Q1 = False
        If MyApp.ActivePresentation.Slides(1).TimeLine.MainSequence.Count <> 0 Then Q1 = False

        Dim i As Integer
        For i = 2 To MyApp.ActivePresentation.Slides.Count
            If MyApp.ActivePresentation.Slides(i).SlideShowTransition.EntryEffect <> Microsoft.Office.Interop.PowerPoint.PpEntryEffect.ppEffectNone Then Q1 = False
        Next
    End Function
    ''' <summary>
    ''' Runs its deletions unconditionally, leaving only the original slide 3. It then saves and
    ''' reads the chart axis markup from the saved file.
    ''' </summary>
    Private Function CheckQ418() As Boolean
        On Error Resume Next
        Q1 = True
        WindowsMinimize()
        MyApp.ActivePresentation.Slides(5).Delete()
        MyApp.ActivePresentation.Slides(4).Delete()
        MyApp.ActivePresentation.Slides(2).Delete()
        MyApp.ActivePresentation.Slides(1).Delete()

        Dim TempFileName, text As String
        TempFileName = GetXMLTempFileName()
        MyApp.ActivePresentation.SaveAs(TempFileName, PpSaveAsFileType.ppSaveAsDefault)

        ' The text around the major gridlines element must contain the axis title and outward
        ' major tick marks.
        text = ReadElementTextFileKeyword(TempFileName, "c:majorGridlines")
        If text.IndexOf("年齢") < 0 Then
            Q1 = False
        End If
        If text.IndexOf("<c:majorTickMark val=""out""/>") < 0 Then
            Q1 = False
        End If

        Dim text1 As String
        text1 = ReadElementTextFileKeyword(TempFileName, "c:minorGridlines")
        ' Any minor gridlines found past the first character fail the check.
        If text1.IndexOf("minorGridlines") > 0 Then
            Q1 = False
        End If

        MyApp.ActivePresentation.Slides(1).Delete()

    End Function

    ''' <summary>
    ''' From slide 2 to the last slide, shape 1 on each slide must have grayscale picture colouring,
    ''' and its first group item must be a rounded rectangle.
    ''' </summary>
    Private Function CheckQ419() As Boolean
        On Error Resume Next
        Q1 = True
        Dim i As Short
        For i = 2 To MyApp.ActivePresentation.Slides.Count
            If MyApp.ActivePresentation.Slides(i).Shapes(1).PictureFormat.ColorType <> MsoPictureColorType.msoPictureGrayscale Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides(i).Shapes(1).GroupItems(1).AutoShapeType <> MsoAutoShapeType.msoShapeRoundedRectangle Then
                Q1 = False
            End If
        Next
    End Function

    ''' <summary>
    ''' Slide 3 must have five shapes. Shape 2 must be a group of exactly 24 items, and shape 5 must
    ''' be a text box whose text contains each of the twelve strings in ArrayText, in any order.
    ''' </summary>
    Private Function CheckQ420() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Slides(3).Shapes.Count <> 5 Then Q1 = False
        If MyApp.ActivePresentation.Slides(3).Shapes(2).Type <> MsoShapeType.msoGroup Then Q1 = False
        If MyApp.ActivePresentation.Slides(3).Shapes(2).GroupItems.Count <> 24 Then Q1 = False
        If MyApp.ActivePresentation.Slides(3).Shapes(5).HasTextFrame <> MsoTriState.msoTrue Then Q1 = False

        Dim ArrayText() As String = {"牡羊", "牡牛", "双子", "蟹", "獅子", "乙女", "天秤", "蠍", "射手", "山羊", "水瓶", "魚"}
        Dim Values As String
        For Each Values In ArrayText
            If MyApp.ActivePresentation.Slides(3).Shapes(5).TextFrame.TextRange.Text.IndexOf(Values) < 0 Then
                Q1 = False
            End If
        Next
    End Function
    ''' <summary>
    ''' The body shape on slides 2 and 5 must use visible picture bullets. Slide 5 must also copy
    ''' slide 2's font size and line spacing, which are compared as whole-range values.
    ''' </summary>
    Private Function CheckQ421() As Boolean
        On Error Resume Next
        Q1 = True

        If MyApp.ActivePresentation.Slides(2).Shapes(2).TextFrame.TextRange.ParagraphFormat.Bullet.Visible <> MsoTriState.msoTrue Then Q1 = False
        If MyApp.ActivePresentation.Slides(2).Shapes(2).TextFrame.TextRange.ParagraphFormat.Bullet.Type <> Microsoft.Office.Interop.PowerPoint.PpBulletType.ppBulletPicture Then Q1 = False

        If MyApp.ActivePresentation.Slides(5).Shapes(2).TextFrame.TextRange.ParagraphFormat.Bullet.Visible <> MsoTriState.msoTrue Then Q1 = False
        If MyApp.ActivePresentation.Slides(5).Shapes(2).TextFrame.TextRange.ParagraphFormat.Bullet.Type <> Microsoft.Office.Interop.PowerPoint.PpBulletType.ppBulletPicture Then Q1 = False
        If MyApp.ActivePresentation.Slides(5).Shapes(2).TextFrame.TextRange.Font.Size <> MyApp.ActivePresentation.Slides(2).Shapes(2).TextFrame.TextRange.Font.Size Then Q1 = False
        If MyApp.ActivePresentation.Slides(5).Shapes(2).TextFrame.TextRange.ParagraphFormat.SpaceWithin <> MyApp.ActivePresentation.Slides(2).Shapes(2).TextFrame.TextRange.ParagraphFormat.SpaceWithin Then Q1 = False
    End Function

    ''' <summary>
    ''' Reads the user's ribbon customisation file, found under the folder from GetFolderPath(28),
    ''' as UTF-8 text. It checks the order and closeness of four markers. The flag starts False and
    ''' turns True only when the Find dialog control is present.
    ''' </summary>
    Private Function CheckQ422() As Boolean
        On Error Resume Next
        Q1 = False
        Dim TempFileName, StartPattern, FirstPattern, LastPattern, EndPattern As String
        Dim fileToReadBuffer As Byte()
        Dim text As String

        TempFileName = GetFolderPath(28) & "\Microsoft\OFFICE\PowerPoint.officeUI"
        If FileExist(TempFileName) = False Then
            Q1 = False
        Else


            StartPattern = "<mso:ribbon>"
            FirstPattern = "mso:control idQ=""mso:FileOpenRecentFile"
            LastPattern = "<mso:control idQ=""mso:FindDialog"" visible=""true""/>"
            EndPattern = "</mso:ribbon>"
            Dim FirstStartPos, LastStartPos, FindStartPos, EndStartPos As Integer
            Dim TabStartPos As Integer
            ' The whole file is read into a buffer sized from the stream length, so the decoded
            ' text covers every byte.
            Dim fs As System.IO.FileStream = New System.IO.FileStream(TempFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            ReDim fileToReadBuffer(fs.Length - 1)
            fs.Read(fileToReadBuffer, 0, fileToReadBuffer.Length)
            fs.Close()

            text = System.Text.Encoding.UTF8.GetString(fileToReadBuffer)

            FirstStartPos = text.IndexOf(StartPattern)
            LastStartPos = text.IndexOf(FirstPattern)
            FindStartPos = text.IndexOf(LastPattern)
            EndStartPos = text.IndexOf(EndPattern)

            ' A position of 0 or less for the Find dialog control leaves the result False and
            ' skips all other tests.
            If FindStartPos > 0 Then
                Q1 = True
                ' The markers must appear in this order: ribbon start, recent-file control, Find
                ' dialog control, ribbon end.
                If FirstStartPos < 0 Or LastStartPos < 0 Or FindStartPos < 0 Or EndStartPos < 0 Then
                    Q1 = False
                ElseIf FirstStartPos > LastStartPos Then
                    Q1 = False
                ElseIf LastStartPos > FindStartPos Then
                    Q1 = False
                ElseIf FindStartPos > EndStartPos Then
                    Q1 = False
                End If
                ' Each later marker must begin no more than 120 characters after the one before
                ' it. For example, a recent-file control at 500 allows the Find dialog control up
                ' to 620.
                If FindStartPos > LastStartPos + 80 + 40 Then
                    Q1 = False
                End If

                If EndStartPos > FindStartPos + 80 + 40 Then
                    Q1 = False
                End If

                ' Any custom tab element found past the first character fails the check.
                TabStartPos = text.IndexOf("<mso:tab ")
                If TabStartPos > 0 Then Q1 = False
            End If
        End If
    End Function

    ''' <summary>
    ''' All four text margins of shape 4 on slide 3 must be near 14.1732283, checked through
    ''' ValueCheckWithError with a third argument of 0.1.
    ''' </summary>
    Private Function CheckQ423() As Boolean
        On Error Resume Next
        Q1 = True
        If ValueCheckWithError(MyApp.ActivePresentation.Slides(3).Shapes(4).TextFrame.MarginLeft, 14.1732283, 0.1) = False Then
            Q1 = False
        End If
        If ValueCheckWithError(MyApp.ActivePresentation.Slides(3).Shapes(4).TextFrame.MarginRight, 14.1732283, 0.1) = False Then
            Q1 = False
        End If
        If ValueCheckWithError(MyApp.ActivePresentation.Slides(3).Shapes(4).TextFrame.MarginTop, 14.1732283, 0.1) = False Then
            Q1 = False
        End If
        If ValueCheckWithError(MyApp.ActivePresentation.Slides(3).Shapes(4).TextFrame.MarginBottom, 14.1732283, 0.1) = False Then
            Q1 = False
        End If

    End Function

    ''' <summary>
    ''' Slide 2 must have four animation effects. The first must not be named "背景", while shape 1's
    ''' text must still contain that word.
    ''' </summary>
    Private Function CheckQ424() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Slides(2).TimeLine.MainSequence.Count <> 4 Then Q1 = False
        If MyApp.ActivePresentation.Slides(2).TimeLine.MainSequence.Item(1).DisplayName = "背景" Then Q1 = False
        If MyApp.ActivePresentation.Slides(2).Shapes(1).TextFrame.TextRange.Text.IndexOf("背景") < 0 Then
            Q1 = False
        End If
    End Function
    ''' <summary>
    ''' Shape 3 on slide 6 must use preset text effect 28 with a chevron-up shape and warp format 5.
    ''' Its text fill must be a visible horizontal gradient whose fore colour uses theme Accent2.
    ''' </summary>
    Private Function CheckQ425() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Slides(6).Shapes(3).TextFrame2.WordArtFormat <> MsoPresetTextEffect.msoTextEffect28 Then Q1 = False
        If MyApp.ActivePresentation.Slides(6).Shapes(3).TextEffect.PresetShape <> MsoPresetTextEffectShape.msoTextEffectShapeChevronUp Then Q1 = False
        If MyApp.ActivePresentation.Slides(6).Shapes(3).TextFrame2.WarpFormat <> MsoWarpFormat.msoWarpFormat5 Then Q1 = False
        If MyApp.ActivePresentation.Slides(6).Shapes(3).TextFrame2.TextRange.Font.Fill.Visible <> MsoTriState.msoTrue Then Q1 = False
        If MyApp.ActivePresentation.Slides(6).Shapes(3).TextFrame2.TextRange.Font.Fill.Type <> MsoFillType.msoFillGradient Then Q1 = False
        If MyApp.ActivePresentation.Slides(6).Shapes(3).TextFrame2.TextRange.Font.Fill.GradientStyle <> MsoGradientStyle.msoGradientHorizontal Then Q1 = False
        If MyApp.ActivePresentation.Slides(6).Shapes(3).TextFrame2.TextRange.Font.Fill.ForeColor.ObjectThemeColor <> MsoThemeColorIndex.msoThemeColorAccent2 Then Q1 = False
    End Function
    ''' <summary>
    ''' The exported file must exist in the Documents folder, and the active presentation must carry
    ''' that name. Lowercasing the name makes differences in letter case pass.
    ''' </summary>
    Private Function CheckQ426() As Boolean
        On Error Resume Next
        Q1 = True
        Dim FilePath As String
        FilePath = GetFolderPath(FolderType.Document) & "\オンライントレード入門.odp"

        If FileExist(FilePath) = False Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Name.ToLower <> "オンライントレード入門.odp" Then
            Q1 = False
        End If
    End Function
    ''' <summary>
    ''' The chart plot area on slide 4 must have a visible texture fill of mixed texture type. Only
    ''' then is slide 4 isolated, saved and its texture data compared.
    ''' </summary>
    Private Function CheckQ427() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Slides(4).Shapes(2).Chart.PlotArea.Fill.Visible <> MsoTriState.msoTrue Then
            Q1 = False
        ElseIf MyApp.ActivePresentation.Slides(4).Shapes(2).Chart.PlotArea.Fill.Type <> MsoFillType.msoFillTextured Then
            Q1 = False
        ElseIf MyApp.ActivePresentation.Slides(4).Shapes(2).Chart.PlotArea.Fill.TextureType <> MsoTextureType.msoTextureTypeMixed Then
            Q1 = False
        End If
        If Q1 = True Then
            WindowsMinimize()
            ' Deleting 8, 7, 6, 5, 3, 2 and 1 in that order leaves the original slide 4 alone.
            MyApp.ActivePresentation.Slides(8).Delete()
            MyApp.ActivePresentation.Slides(7).Delete()
            MyApp.ActivePresentation.Slides(6).Delete()
            MyApp.ActivePresentation.Slides(5).Delete()
            MyApp.ActivePresentation.Slides(3).Delete()
            MyApp.ActivePresentation.Slides(2).Delete()
            MyApp.ActivePresentation.Slides(1).Delete()
            Dim strTempFileName As String
            strTempFileName = GetXMLTempFileName()
            MyApp.ActivePresentation.SaveAs(strTempFileName, PpSaveAsFileType.ppSaveAsDefault)
            Dim Values As String
            Values = ReadLineTextFileKeyword(strTempFileName, "plotArea")
            If Values.IndexOf("<pkg:binaryData>/9j/4AAQSkZJRgABAQEASwBLAAD/4wMOTVNPIFBhbGV0dGUguN37wOD7xeH7x+P7y+P7y+T7zeX7") < 0 Then
                Q1 = False
            End If
            MyApp.ActivePresentation.Slides(1).Delete()
        End If
    End Function
    ''' <summary>
    ''' Passes only for the on-screen 16:9 slide size.
    ''' </summary>
    Private Function CheckQ428() As Boolean
        On Error Resume Next
        Q1 = True

        If MyApp.ActivePresentation.PageSetup.SlideSize <> PpSlideSizeType.ppSlideSizeOnScreen16x9 Then
            Q1 = False
        End If
    End Function
    ''' <summary>
    ''' Needs exactly six slides, with slide 1 holding a single shape. That shape must have East
    ''' Asian vertical text and the exact title text.
    ''' </summary>
    Private Function CheckQ429() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Slides.Count <> 6 Then
            Q1 = False
        ElseIf MyApp.ActivePresentation.Slides(1).Shapes.Count <> 1 Then
            Q1 = False
        Else
            ' Reached only after the two guards, so Shapes(1) is known to be the only shape on
            ' slide 1.
            If MyApp.ActivePresentation.Slides(1).Shapes(1).TextFrame.Orientation <> MsoTextOrientation.msoTextOrientationVerticalFarEast Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Slides(1).Shapes(1).TextFrame.TextRange.Text <> "小倉百人一首" Then
                Q1 = False
            End If
        End If
    End Function

    ''' <summary>
    ''' Checks that the presentation was saved under the expected name in Documents and has no
    ''' unsaved changes. It then compares the saved file's size, and the size of a fresh copy,
    ''' against reference sizes.
    ''' </summary>
    Private Function CheckQ430() As Boolean
        On Error Resume Next
        Q1 = True
        Dim WaitTime As Double
        Dim FilePath, TempFileName As String
        Dim OldPresentationFileSize, NewPresentationFileSize As Double
        Dim DefaultPresentationFileSize, SavedPresentationFileSize, XMLPresentationFileSize As Double
        FilePath = GetFolderPath(FolderType.Document) & "\p04-30.pptx"
        If FileExist(FilePath) = False Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Name.ToLower <> "p04-30.pptx" Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Saved = MsoTriState.msoFalse Then
            Q1 = False
            ' Unsaved changes end the check at once, before any temporary file is written.
            Exit Function
        End If
        TempFileName = GetXMLTempFileName()
        ' Removes any earlier temporary file and waits one second before saving again, so the
        ' later existence and size checks see the new copy.
        Kill(TempFileName)
        WaitTime = 1
        WaitSecond(WaitTime)
        MyApp.ActivePresentation.SaveAs(TempFileName, PpSaveAsFileType.ppSaveAsDefault)
        If FileExist(TempFileName) = False Then
            Q1 = False
        End If
        OldPresentationFileSize = Get_File_Size(FilePath)
        NewPresentationFileSize = Get_File_Size(TempFileName)
        DefaultPresentationFileSize = 99422
        SavedPresentationFileSize = 107008
        XMLPresentationFileSize = 262931

        ' A zero size means a file could not be measured, and that fails at once.
        If NewPresentationFileSize = 0 Or OldPresentationFileSize = 0 Then
            Q1 = False
            Exit Function
        End If

        ' The fresh copy is first tested against the first reference size with a tolerance of
        ' 262931 / 60, about 4382. If it misses, all three references switch to the second set
        ' before the real tests.
        If ValueCheckWithError(NewPresentationFileSize, XMLPresentationFileSize, XMLPresentationFileSize / 60) = False Then
            DefaultPresentationFileSize = 103483
            SavedPresentationFileSize = 111104
            XMLPresentationFileSize = 268530
        End If
        ' The saved file must not be within 1/50 of the default size (about 1988 bytes for 99422).
        ' It must be within 1/30 of the saved size (about 3567 bytes for 107008), and the fresh
        ' copy must be within 1/20 of its reference.
        If ValueCheckWithError(OldPresentationFileSize, DefaultPresentationFileSize, DefaultPresentationFileSize / 50) = True Then
            Q1 = False
        End If
        If ValueCheckWithError(OldPresentationFileSize, SavedPresentationFileSize, SavedPresentationFileSize / 30) = False Then
            Q1 = False
        End If
        If ValueCheckWithError(NewPresentationFileSize, XMLPresentationFileSize, XMLPresentationFileSize / 20) = False Then
            Q1 = False
        End If

    End Function
    ''' <summary>
    ''' Every slide needs a non-zero advance time. A single slide at 0 fails the whole check.
    ''' </summary>
    Private Function CheckQ431() As Boolean
        On Error Resume Next
        Q1 = True
        Dim i As Short
        For i = 1 To MyApp.ActivePresentation.Slides.Count
            If MyApp.ActivePresentation.Slides(i).SlideShowTransition.AdvanceTime = 0 Then Q1 = False

        Next
    End Function
    ''' <summary>
    ''' The first document window must be in slide sorter view at exactly 130 percent zoom.
    ''' </summary>
    Private Function CheckQ432() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Windows.Item(1).View.Type <> Microsoft.Office.Interop.PowerPoint.PpViewType.ppViewSlideSorter Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Windows.Item(1).View.Zoom <> 130 Then
            Q1 = False
        End If
    End Function

    ''' <summary>
    ''' Slide 3 must have seven animation effects. The seventh must target "Picture 2", be effect
    ''' type 80 and start with the previous effect. The count test makes sure Item(7) exists.
    ''' </summary>
    Private Function CheckQ433() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Slides(3).TimeLine.MainSequence.Count <> 7 Then
            Q1 = False
        Else
            If MyApp.ActivePresentation.Slides(3).TimeLine.MainSequence.Item(7).DisplayName <> "Picture 2" Then Q1 = False
            If MyApp.ActivePresentation.Slides(3).TimeLine.MainSequence.Item(7).EffectType <> 80 Then Q1 = False
            If MyApp.ActivePresentation.Slides(3).TimeLine.MainSequence.Item(7).Timing.TriggerType <> Microsoft.Office.Interop.PowerPoint.MsoAnimTriggerType.msoAnimTriggerWithPrevious Then Q1 = False
        End If
    End Function

    ''' <summary>
    ''' Print options must be two-slide handouts fitted to the page without comments. The active
    ''' window must be in normal view with the thumbnail pane active.
    ''' </summary>
    Private Function CheckQ434() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.PrintOptions.OutputType <> Microsoft.Office.Interop.PowerPoint.PpPrintOutputType.ppPrintOutputTwoSlideHandouts Then Q1 = False
        If MyApp.ActivePresentation.PrintOptions.PrintComments <> MsoTriState.msoFalse Then Q1 = False
        If MyApp.ActivePresentation.PrintOptions.FitToPage <> MsoTriState.msoTrue Then Q1 = False
        If MyApp.ActiveWindow.ViewType <> Microsoft.Office.Interop.PowerPoint.PpViewType.ppViewNormal Then Q1 = False
        If MyApp.ActiveWindow.ActivePane.ViewType <> Microsoft.Office.Interop.PowerPoint.PpViewType.ppViewThumbnails Then Q1 = False

    End Function
    ''' <summary>
    ''' Checks the shape counts on slides 4 and 5, and that slides 2, 3 and 4 each keep exactly one
    ''' comment.
    ''' </summary>
    Private Function CheckQ435() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Slides(5).Shapes.Count <> 3 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(4).Shapes.Count <> 5 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(2).Comments.Count <> 1 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(3).Comments.Count <> 1 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(4).Comments.Count <> 1 Then
            Q1 = False
        End If
    End Function

    ''' <summary>
    ''' Leaves only the original slide 2 by deleting slides 3 and 1. It then saves and checks the
    ''' chart data-label markup for a one-decimal percent format and a 1400 font size.
    ''' </summary>
    Private Function CheckQ436() As Boolean
        On Error Resume Next
        Q1 = True
        WindowsMinimize()
        MyApp.ActivePresentation.Slides(3).Delete()
        MyApp.ActivePresentation.Slides(1).Delete()
        Dim TempFileName, text As String
        TempFileName = GetXMLTempFileName()
        MyApp.ActivePresentation.SaveAs(TempFileName, PpSaveAsFileType.ppSaveAsDefault)

        text = ReadElementTextFileKeyword(TempFileName, "c:dLbls")


        If text.IndexOf("<c:numFmt formatCode=""0.0%""") < 0 Then
            Q1 = False
        End If
        If text.IndexOf("<a:defRPr sz=""1400""/>") < 0 Then
            Q1 = False
        End If

        MyApp.ActivePresentation.Slides(1).Delete()
    End Function

    ''' <summary>
    ''' Expects one open presentation shown in two windows that are side by side with equal Top and
    ''' Height. The window further right must be black and white, and the left one in colour.
    ''' </summary>
    Private Function CheckQ437() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.Presentations.Count <> 1 Then
            Q1 = False
        ElseIf MyApp.ActivePresentation.Windows.Count <> 2 Then
            Q1 = False
        Else
            ' The application window is set to normal state before the window positions are read.
            MyApp.WindowState = Microsoft.Office.Interop.PowerPoint.PpWindowState.ppWindowNormal
            If MyApp.ActivePresentation.Windows.Item(1).Top <> MyApp.ActivePresentation.Windows.Item(2).Top Then
                Q1 = False
            End If
            If MyApp.ActivePresentation.Windows.Item(1).Height <> MyApp.ActivePresentation.Windows.Item(2).Height Then
                Q1 = False
            End If
            Dim LeftIndex, RightIndex As Short
            LeftIndex = 1
            RightIndex = 2
            ' Whichever window has the smaller Left is treated as the left one. Equal Left values
            ' keep window 1 as the left one.
            If MyApp.Presentations.Item(1).Windows.Item(1).Left > MyApp.Presentations.Item(1).Windows.Item(2).Left Then
                LeftIndex = 2
                RightIndex = 1
            End If
            If MyApp.Presentations.Item(1).Windows.Item(RightIndex).BlackAndWhite <> MsoTriState.msoTrue Then Q1 = False
            If MyApp.Presentations.Item(1).Windows.Item(LeftIndex).BlackAndWhite <> MsoTriState.msoFalse Then Q1 = False
            WindowsMinimize()
        End If
    End Function

    ''' <summary>
    ''' Deletes slides 6, 4, 3, 2 and 1, keeping the original slide 5. It then saves and requires a
    ''' diffused-glow artistic effect in the saved picture markup.
    ''' </summary>
    Private Function CheckQ438() As Boolean
        On Error Resume Next
        Q1 = True
        WindowsMinimize()
        MyApp.ActivePresentation.Slides(6).Delete()
        MyApp.ActivePresentation.Slides(4).Delete()
        MyApp.ActivePresentation.Slides(3).Delete()
        MyApp.ActivePresentation.Slides(2).Delete()
        MyApp.ActivePresentation.Slides(1).Delete()
        Dim TempFileName, text As String
        TempFileName = GetXMLTempFileName()
        MyApp.ActivePresentation.SaveAs(TempFileName, PpSaveAsFileType.ppSaveAsDefault)
        text = ReadLineTextFileKeyword(TempFileName, "imgEffect")

        If text.IndexOf(":artisticGlowDiffused/>") < 0 Then
            Q1 = False
        End If

        MyApp.ActivePresentation.Slides(1).Delete()

    End Function

    ''' <summary>
    ''' Passes when the exported XPS file exists in the Documents folder. Its content is not
    ''' examined.
    ''' </summary>
    Private Function CheckQ439() As Boolean
        On Error Resume Next
        Q1 = True
        Dim FilePath As String
        FilePath = GetFolderPath(FolderType.Document) & "\BP大学オープンキャンパス.xps"
        If FileExist(FilePath) = False Then Q1 = False
    End Function

    ''' <summary>
    ''' Finds each phrase in the body of slide 2 and checks its outline level. Level 2 phrases must
    ''' be demoted one step below the level 1 phrases around them.
    ''' </summary>
    Private Function CheckQ440() As Boolean
        On Error Resume Next
        Q1 = True
        If MyApp.ActivePresentation.Slides(2).Shapes(1).TextFrame.TextRange.Find("人との出会いも楽しみのひとつ").IndentLevel <> 2 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(2).Shapes(1).TextFrame.TextRange.Find("水中の世界").IndentLevel <> 1 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(2).Shapes(1).TextFrame.TextRange.Find("生涯スポーツ").IndentLevel <> 1 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(2).Shapes(1).TextFrame.TextRange.Find("興味が尽きない").IndentLevel <> 1 Then
            Q1 = False
        End If
        ' This shorter phrase also begins the level 2 phrase checked first, so Find is expected to
        ' return the level 1 occurrence for it.
        If MyApp.ActivePresentation.Slides(2).Shapes(1).TextFrame.TextRange.Find("人との出会い").IndentLevel <> 1 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(2).Shapes(1).TextFrame.TextRange.Find("日常の喧騒やストレス").IndentLevel <> 2 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(2).Shapes(1).TextFrame.TextRange.Find("10歳以上なら").IndentLevel <> 2 Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Slides(2).Shapes(1).TextFrame.TextRange.Find("最初は「キレイな熱帯魚を見たい」").IndentLevel <> 2 Then
            Q1 = False
        End If
    End Function
End Module
