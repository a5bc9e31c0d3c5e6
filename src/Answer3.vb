' Grades a series of PowerPoint tasks by inspecting the live application in MyApp, its
' presentations, registry values and files on disk. CheckQ3 receives a zero-based question index
' and dispatches to one private checker. Each checker returns its verdict through the shared
' basCommon.Q1 flag rather than through its own return value. Most checkers start Q1 at True and
' clear it on each failed condition, so one miss fails the whole task. Several checkers delete
' slides and save the active presentation to a temporary file, then search the saved text, so they
' change the document and must run after any in-memory checks on it.
Option Explicit On

Module Answer3

    ''' <summary>
    ''' Returns whether the task at QuestionIndex passes. The flag is cleared first, so an index
    ''' with no matching case returns False.
    ''' </summary>
    Public Function CheckQ3(ByVal QuestionIndex As Short) As Boolean
        ' QuestionIndex is zero-based. For example, 0 becomes 1 and runs CheckQ301, and 39 becomes
        ' 40 and runs CheckQ340. Anything outside 0 to 39 matches no case.
        QuestionIndex = QuestionIndex + 1
        Q1 = False
        Select Case QuestionIndex
            Case 1
                CheckQ3 = CheckQ301()
            Case 2
                CheckQ3 = CheckQ302()
            Case 3
                CheckQ3 = CheckQ303()
            Case 4
                CheckQ3 = CheckQ304()
            Case 5
                CheckQ3 = CheckQ305()
            Case 6
                CheckQ3 = CheckQ306()
            Case 7
                CheckQ3 = CheckQ307()
            Case 8
                CheckQ3 = CheckQ308()
            Case 9
                CheckQ3 = CheckQ309()
            Case 10
                CheckQ3 = CheckQ310()
            Case 11
                CheckQ3 = CheckQ311()
            Case 12
                CheckQ3 = CheckQ312()
            Case 13
                CheckQ3 = CheckQ313()
            Case 14
                CheckQ3 = CheckQ314()
            Case 15
                CheckQ3 = CheckQ315()
            Case 16
                CheckQ3 = CheckQ316()
            Case 17
                CheckQ3 = CheckQ317()
            Case 18
                CheckQ3 = CheckQ318()
            Case 19
                CheckQ3 = CheckQ319()
            Case 20
                CheckQ3 = CheckQ320()
            Case 21
                CheckQ3 = CheckQ321()
            Case 22
                CheckQ3 = CheckQ322()
            Case 23
                CheckQ3 = CheckQ323()
            Case 24
                CheckQ3 = CheckQ324()
            Case 25
                CheckQ3 = CheckQ325()
            Case 26
                CheckQ3 = CheckQ326()
            Case 27
                CheckQ3 = CheckQ327()
            Case 28
                CheckQ3 = CheckQ328()
            Case 29
                CheckQ3 = CheckQ329()
            Case 30
                CheckQ3 = CheckQ330()
            Case 31
                CheckQ3 = CheckQ331()
            Case 32
                CheckQ3 = CheckQ332()
            Case 33
                CheckQ3 = CheckQ333()
            Case 34
                CheckQ3 = CheckQ334()
            Case 35
                CheckQ3 = CheckQ335()
            Case 36
                CheckQ3 = CheckQ336()
            Case 37
                CheckQ3 = CheckQ337()
            Case 38
                CheckQ3 = CheckQ338()
            Case 39
                CheckQ3 = CheckQ339()
            Case 40
                CheckQ3 = CheckQ340()
        End Select
        ' The checkers never assign their own return value, so the value stored by each Case line
        ' is replaced here by the Q1 flag that the checker set.
        CheckQ3 = Q1

    End Function

    Private Function CheckQ301() As Boolean
        ' Every checker uses On Error Resume Next, so a missing slide, shape or file skips the
        ' failing statement instead of raising an error to the caller.
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.Slides(1)
            ' Slide 1 must have one visible background fill that is textured, with mixed texture
            ' and preset values, white black-and-white mode and no preset background style.
            If .Background.Count <> 1 Then basCommon.Q1 = False
            If .Background(1).Fill.Visible <> Microsoft.Office.Core.MsoTriState.msoTrue Then basCommon.Q1 = False
            If .Background(1).Fill.Type <> Microsoft.Office.Core.MsoFillType.msoFillTextured Then basCommon.Q1 = False
            If .Background(1).Fill.TextureType <> Microsoft.Office.Core.MsoTextureType.msoTextureTypeMixed Then basCommon.Q1 = False
        End With
        If MyApp.ActivePresentation.Slides(1).Background(1).Fill.PresetTexture <> Microsoft.Office.Core.MsoPresetTexture.msoPresetTextureMixed Then basCommon.Q1 = False
        If MyApp.ActivePresentation.Slides(1).Background(1).BlackWhiteMode <> Microsoft.Office.Core.MsoBlackWhiteMode.msoBlackWhiteWhite Then basCommon.Q1 = False
        If MyApp.ActivePresentation.Slides(1).BackgroundStyle <> Microsoft.Office.Core.MsoBackgroundStyleIndex.msoBackgroundStyleNotAPreset Then basCommon.Q1 = False
        ' Slide 2 must not be textured, so the texture has to be applied to slide 1 alone.
        If MyApp.ActivePresentation.Slides(2).Background(1).Fill.Type = Microsoft.Office.Core.MsoFillType.msoFillTextured Then basCommon.Q1 = False

        ' The destructive save step runs only after every in-memory check has passed. Slides are
        ' deleted from the highest index down so the lower indices do not shift. That leaves only
        ' original slide 1 in the saved file.
        If basCommon.Q1 = True Then
            WindowsMinimize()
            MyApp.ActivePresentation.Slides(5).Delete()
            MyApp.ActivePresentation.Slides(4).Delete()
            MyApp.ActivePresentation.Slides(3).Delete()
            MyApp.ActivePresentation.Slides(2).Delete()
            Dim XMLTempFileName As String
            XMLTempFileName = GetXMLTempFileName()
            MyApp.ActivePresentation.SaveAs(XMLTempFileName, Microsoft.Office.Interop.PowerPoint.PpSaveAsFileType.ppSaveAsDefault)
            Dim res As String
            ' The saved text found for the image keyword must contain the fixed data fragment
            ' below. Otherwise the background picture is not the expected one.
            res = basFunction.ReadLineTextFileKeyword(XMLTempFileName, "image1.jpeg")
            If res.IndexOf("Data>/9j/4AAQSkZJRgABAQEASwBLAAD/4wMOTVNPIFBhbGV0dGUguN37wOD7xeH7x+P7y+P7y+T7zeX7") < 0 Then
                basCommon.Q1 = False
            End If
        End If
    End Function

    Private Function CheckQ302() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.Slides(8)
            ' Slide 8 must have exactly one main-sequence animation.
            If .TimeLine.MainSequence.Count <> 1 Then basCommon.Q1 = False
        End With

        With MyApp.ActivePresentation.Slides(8)
            If .TimeLine.MainSequence.Item(1).DisplayName <> "オープン予定" Then basCommon.Q1 = False
            If .TimeLine.MainSequence.Item(1).EffectType <> Microsoft.Office.Interop.PowerPoint.MsoAnimEffect.msoAnimEffectPathSCurve1 Then basCommon.Q1 = False
            ' Any positive Speed on the first behavior's timing fails the check.
            If .TimeLine.MainSequence.Item(1).Behaviors.Item(1).Timing.Speed > 0 Then basCommon.Q1 = False
        End With
    End Function

    Private Function CheckQ303() As Boolean
        On Error Resume Next
        ' This checker starts at False, unlike most others. It passes only when the presentation
        ' has unsaved changes and both image effects are found.
        basCommon.Q1 = False
        If MyApp.ActivePresentation.Saved = Microsoft.Office.Core.MsoTriState.msoFalse Then
            WindowsMinimize()
            basCommon.Q1 = True
            Dim I As Short
            ' The loop deletes slides 9 down to 2, which keeps the indices stable and leaves only
            ' slide 1 to be saved.
            For I = 9 To 2 Step -1
                MyApp.ActivePresentation.Slides(I).Delete()
            Next

            Dim XMLTempFileName As String
            XMLTempFileName = GetXMLTempFileName()
            MyApp.ActivePresentation.SaveAs(XMLTempFileName, Microsoft.Office.Interop.PowerPoint.PpSaveAsFileType.ppSaveAsDefault)
            Dim res As String
            res = basFunction.ReadLineTextFileKeyword(XMLTempFileName, ":imgEffect")
            ' Both background removal and a sharpen/soften amount of exactly 50000 must appear in
            ' the text returned for the ":imgEffect" keyword.
            If res.IndexOf(":backgroundRemoval ") < 0 Then basCommon.Q1 = False
            If res.IndexOf("sharpenSoften amount=" & ChrW(&H22) & "50000" & ChrW(&H22)) < 0 Then basCommon.Q1 = False
        End If
    End Function

    Private Function CheckQ304() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        ' The deck must now hold exactly 5 slides. The other checks run only in that case.
        If MyApp.ActivePresentation.Slides.Count <> 5 Then
            basCommon.Q1 = False
        Else
            If MyApp.ActivePresentation.Slides(5).Shapes(1).TextFrame.TextRange.Text <> "業種別就職状況" Then basCommon.Q1 = False
            If MyApp.ActivePresentation.Slides(5).Layout <> Microsoft.Office.Interop.PowerPoint.PpSlideLayout.ppLayoutObject Then basCommon.Q1 = False
            If MyApp.ActivePresentation.Slides(5).BackgroundStyle <> Microsoft.Office.Core.MsoBackgroundStyleIndex.msoBackgroundStyle10 Then basCommon.Q1 = False
            ' Slides 1 to 4 must carry the names Slide4 to Slide7 in this order, so the remaining
            ' original slides must keep their relative order.
            If MyApp.ActivePresentation.Slides(1).Name <> "Slide4" Then basCommon.Q1 = False
            If MyApp.ActivePresentation.Slides(2).Name <> "Slide5" Then basCommon.Q1 = False
            If MyApp.ActivePresentation.Slides(3).Name <> "Slide6" Then basCommon.Q1 = False
            If MyApp.ActivePresentation.Slides(4).Name <> "Slide7" Then basCommon.Q1 = False
        End If
    End Function

    Private Function CheckQ305() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        ' The slide size must be the B5 (JIS) preset in landscape orientation.
        If MyApp.ActivePresentation.PageSetup.SlideSize <> Microsoft.Office.Interop.PowerPoint.PpSlideSizeType.ppSlideSizeB5JISPaper Then basCommon.Q1 = False
        If MyApp.ActivePresentation.PageSetup.SlideOrientation <> Microsoft.Office.Core.MsoOrientation.msoOrientationHorizontal Then basCommon.Q1 = False
    End Function

    Private Function CheckQ306() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.Slides(1)
            ' The title text on slide 1 must match exactly, and the title must use WordArt preset
            ' 11.
            If .Shapes(1).TextFrame.TextRange.Text <> "リニューアルオープンのお知らせ" Then basCommon.Q1 = False
            If .Shapes(1).TextFrame2.WordArtFormat <> Microsoft.Office.Core.MsoPresetTextEffect.msoTextEffect11 Then basCommon.Q1 = False
        End With
    End Function

    Private Function CheckQ307() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation
            Dim I As Short
            ' Every slide needs a push-left transition with no sound and no animations. An empty
            ' deck skips the loop and passes.
            For I = 1 To .Slides.Count
                If .Slides(I).SlideShowTransition.EntryEffect <> Microsoft.Office.Interop.PowerPoint.PpEntryEffect.ppEffectPushLeft Then basCommon.Q1 = False
                If .Slides(I).SlideShowTransition.SoundEffect.Type <> Microsoft.Office.Interop.PowerPoint.PpSoundEffectType.ppSoundNone Then basCommon.Q1 = False
                If .Slides(I).TimeLine.MainSequence.Count <> 0 Then basCommon.Q1 = False
            Next
        End With
    End Function

    Private Function CheckQ308() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.Slides(3)
            ' Only the AutoShape type of shape 2 on slide 3 is checked.
            If .Shapes(2).AutoShapeType <> Microsoft.Office.Core.MsoAutoShapeType.msoShapeOvalCallout Then basCommon.Q1 = False
        End With
    End Function

    Private Function CheckQ309() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        WindowsMinimize()
        ' Every slide except original slide 3 is deleted, from the highest index down. The saved
        ' file therefore holds only that slide's chart.
        MyApp.ActivePresentation.Slides(8).Delete()
        MyApp.ActivePresentation.Slides(7).Delete()
        MyApp.ActivePresentation.Slides(6).Delete()
        MyApp.ActivePresentation.Slides(5).Delete()
        MyApp.ActivePresentation.Slides(4).Delete()
        MyApp.ActivePresentation.Slides(2).Delete()
        MyApp.ActivePresentation.Slides(1).Delete()

        Dim XMLTempFileName As String
        XMLTempFileName = GetXMLTempFileName()
        MyApp.ActivePresentation.SaveAs(XMLTempFileName, Microsoft.Office.Interop.PowerPoint.PpSaveAsFileType.ppSaveAsDefault)
        Dim res As String
        ' The marker element must give a diamond symbol of size 11 with a solid red fill. A line
        ' fill found inside the marker text also fails the check.
        res = basFunction.ReadElementTextFileKeyword(XMLTempFileName, "c:marker")
        If res.IndexOf("<c:symbol val=" & ChrW(&H22) & "diamond" & ChrW(&H22) & "/><c:size val=" & ChrW(&H22) & "11" & ChrW(&H22) & "/>") < 0 Then basCommon.Q1 = False
        If res.IndexOf("<a:solidFill><a:srgbClr val=" & ChrW(&H22) & "FF0000" & ChrW(&H22) & "/></a:solidFill>") < 0 Then basCommon.Q1 = False
        If res.IndexOf("<a:ln><a:solidFill>") > 0 Then basCommon.Q1 = False
        ' The first line containing a line-fill tag is read separately and must start with the
        ' FFC000 colour.
        res = basFunction.ReadLineTextFileKeyword(XMLTempFileName, "<a:ln><a:solidFill>")
        If res.IndexOf("<a:ln><a:solidFill><a:srgbClr val=" & ChrW(&H22) & "FFC000" & ChrW(&H22) & "/>") < 0 Then basCommon.Q1 = False
    End Function

    Private Function CheckQ310() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        Dim I As Short, J As Short
        ' The target is presentation 1 unless a second open presentation has more than 2 slides,
        ' in which case presentation 2 is checked.
        I = 1
        If MyApp.Presentations.Count > 1 Then
            If MyApp.Presentations(2).Slides.Count > 2 Then I = 2
        End If
        With MyApp.Presentations(I)
            ' The presentation must have 6 slides. The title on slide 1 must contain both words,
            ' tested one after the other.
            If .Slides.Count <> 6 Then
                basCommon.Q1 = False
            Else
                If .Slides(1).Shapes(1).TextFrame.TextRange.Text.IndexOf("フォト") < 0 Then
                    basCommon.Q1 = False
                ElseIf .Slides(1).Shapes(1).TextFrame.TextRange.Text.IndexOf("アルバム") < 0 Then
                    basCommon.Q1 = False
                End If
                J = 0
                For I = 2 To 6
                    ' Slides 2 to 6 must each hold exactly one picture whose alternative text
                    ' contains the fruit word.
                    If .Slides(I).Shapes.Count <> 1 Then basCommon.Q1 = False
                    If .Slides(I).Shapes(1).Type <> Microsoft.Office.Core.MsoShapeType.msoPicture Then basCommon.Q1 = False
                    If .Slides(I).Shapes(1).AlternativeText.IndexOf("果物") < 0 Then basCommon.Q1 = False
                    J = J + CInt(.Slides(I).Shapes(1).AlternativeText.Substring(2, 1))
                Next
            End If
        End With
    End Function

    Private Function CheckQ311() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.Slides(5)
            ' Slide 5 must have exactly one animation. The checks on shape 2 run only in that
            ' case.
            If .TimeLine.MainSequence.Count <> 1 Then
                basCommon.Q1 = False
            Else
                If .Shapes(2).MediaType <> Microsoft.Office.Interop.PowerPoint.PpMediaType.ppMediaTypeMovie Then basCommon.Q1 = False
                ' The shape name is compared in lower case, so differences in letter case in the
                ' file extension still pass.
                If .Shapes(2).Name.ToLower <> "湖001.wmv" Then basCommon.Q1 = False
                ' Clicking the movie must start playback, and the single animation's display name
                ' must mention the same clip.
                If .Shapes(2).ActionSettings.Item(Microsoft.Office.Interop.PowerPoint.PpMouseActivation.ppMouseClick).Action <> Microsoft.Office.Interop.PowerPoint.PpActionType.ppActionPlay Then basCommon.Q1 = False
                If .TimeLine.MainSequence.Item(1).DisplayName.IndexOf("湖001") < 0 Then basCommon.Q1 = False
            End If
        End With
    End Function

    Private Function CheckQ312() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.Slides(2)
            ' The first animation on slide 2 must play the chimes.wav sound file, compared without
            ' regard to case. The slide must have exactly two animations.
            If .TimeLine.MainSequence.Item(1).EffectInformation.SoundEffect.Type <> Microsoft.Office.Interop.PowerPoint.PpSoundEffectType.ppSoundFile Then basCommon.Q1 = False
            If .TimeLine.MainSequence.Item(1).EffectInformation.SoundEffect.Name.ToLower <> "chimes.wav" Then basCommon.Q1 = False
            If .TimeLine.MainSequence.Count <> 2 Then basCommon.Q1 = False
        End With
    End Function

    Private Function CheckQ313() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        Dim I As Short
        With MyApp.ActivePresentation
            ' Every slide must advance both on click and automatically after an AdvanceTime of
            ' exactly 10.
            For I = 1 To .Slides.Count
                If .Slides(I).SlideShowTransition.AdvanceOnClick <> Microsoft.Office.Core.MsoTriState.msoTrue Then basCommon.Q1 = False
                If .Slides(I).SlideShowTransition.AdvanceOnTime <> Microsoft.Office.Core.MsoTriState.msoTrue Then basCommon.Q1 = False
                If .Slides(I).SlideShowTransition.AdvanceTime <> 10 Then basCommon.Q1 = False
            Next
        End With
    End Function

    Private Function CheckQ314() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp
            ' Exactly two presentations must be open. The application window is set to normal
            ' before the window geometry is read.
            If .Presentations.Count <> 2 Then
                basCommon.Q1 = False
            Else
                .WindowState = Microsoft.Office.Interop.PowerPoint.PpWindowState.ppWindowNormal
                Dim I1 As Short, I2 As Short, S1 As Short
                ' I2 should end up as the presentation whose name contains the keyword, and I1 as
                ' the other one. For example, if presentation 2 lacks the name, the indices swap
                ' to I1 = 2 and I2 = 1. If presentation 1 lacks it too, the check fails.
                I1 = 1
                I2 = 2
                If .Presentations(I2).Name.IndexOf("南国の果物") < 0 Then
                    I1 = 2
                    I2 = 1
                End If
                If .Presentations(I2).Name.IndexOf("南国の果物") < 0 Then
                    basCommon.Q1 = False
                End If

                ' Each presentation must have exactly one window, and the two windows must share
                ' the same Top and Height.
                If .Presentations(1).Windows.Count <> 1 Or .Presentations(2).Windows.Count <> 1 Then
                    basCommon.Q1 = False
                End If

                If .Presentations(1).Windows.Item(1).Top <> .Presentations(2).Windows.Item(1).Top Then
                    basCommon.Q1 = False
                End If
                If .Presentations(1).Windows.Item(1).Height <> .Presentations(2).Windows.Item(1).Height Then
                    basCommon.Q1 = False
                End If

                With .Presentations(I1)
                    ' The other presentation must have 9 slides. Slide 9 must have ID 273 with alt
                    ' text "果物1" on its first shape, slide 8 must have ID 269, and the named
                    ' presentation must still hold 6 slides.
                    S1 = 9
                    If .Slides.Count <> S1 Then
                        basCommon.Q1 = False
                    Else
                        If .Slides(S1).SlideID <> 273 Then basCommon.Q1 = False
                        If .Slides(S1).Shapes(1).AlternativeText <> "果物1" Then basCommon.Q1 = False
                        If .Slides(S1 - 1).SlideID <> 269 Then basCommon.Q1 = False
                        If MyApp.Presentations(I2).Slides.Count <> 6 Then basCommon.Q1 = False
                    End If
                End With
                ' The application is minimized only when exactly two presentations were open.
                WindowsMinimize()
            End If
        End With
    End Function

    Private Function CheckQ315() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.Slides(4)
            ' Row 2, column 1 of the table on slide 4 must have a visible, user-defined picture
            ' fill that is stretched rather than tiled.
            If .Shapes(2).Table.Rows(2).Cells(1).Shape.Fill.Visible <> Microsoft.Office.Core.MsoTriState.msoTrue Then basCommon.Q1 = False
            If .Shapes(2).Table.Rows(2).Cells(1).Shape.Fill.Type <> Microsoft.Office.Core.MsoFillType.msoFillPicture Then basCommon.Q1 = False
            If .Shapes(2).Table.Rows(2).Cells(1).Shape.Fill.TextureType <> Microsoft.Office.Core.MsoTextureType.msoTextureUserDefined Then basCommon.Q1 = False
            If .Shapes(2).Table.Rows(2).Cells(1).Shape.Fill.TextureTile <> Microsoft.Office.Core.MsoTriState.msoFalse Then basCommon.Q1 = False
        End With

        If basCommon.Q1 = True Then
            WindowsMinimize()
            ' Slides 5, 3, 2 and 1 are deleted in descending order so that only original slide 4
            ' and its table remain in the saved file.
            MyApp.ActivePresentation.Slides(5).Delete()
            MyApp.ActivePresentation.Slides(3).Delete()
            MyApp.ActivePresentation.Slides(2).Delete()
            MyApp.ActivePresentation.Slides(1).Delete()
            Dim XMLTempFileName As String
            XMLTempFileName = GetXMLTempFileName()
            MyApp.ActivePresentation.SaveAs(XMLTempFileName, Microsoft.Office.Interop.PowerPoint.PpSaveAsFileType.ppSaveAsDefault)
            Dim res As String
            ' The text found for the media path keyword must contain the fixed data fragment,
            ' which ties the cell picture to the expected image.
            res = basFunction.ReadLineTextFileKeyword(XMLTempFileName, "/ppt/media/image1.jpg")
            If res.IndexOf("Data>/9j/4AAQSkZJRgABAQEAlgCWAAD/2wBDAAoHBwgHBgoICAgLCgoLDhgQDg0NDh0VFhEYIx8lJCIf") < 0 Then
                basCommon.Q1 = False
            End If
        End If

    End Function

    Private Function CheckQ316() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.Slides(2)
            ' Slide 2 must have exactly two shapes. The second must be a SmartArt shape named
            ' "Diagram 2".
            If .Shapes.Count <> 2 Then
                basCommon.Q1 = False
            Else
                If .Shapes(2).Type <> Microsoft.Office.Core.MsoShapeType.msoSmartArt Then basCommon.Q1 = False
                If .Shapes(2).Name <> "Diagram 2" Then basCommon.Q1 = False
                ' The three item texts are checked only when the diagram has exactly 5 group
                ' items. The colour checks below run in either case.
                If .Shapes(2).GroupItems.Count <> 5 Then
                    basCommon.Q1 = False
                Else
                    If .Shapes(2).GroupItems(1).TextFrame.TextRange.Text <> "自分で更新できない" Then basCommon.Q1 = False
                    If .Shapes(2).GroupItems(2).TextFrame.TextRange.Text <> "更新頻度が少なくなる" Then basCommon.Q1 = False
                    If .Shapes(2).GroupItems(3).TextFrame.TextRange.Text <> "アクセス数が増えない" Then basCommon.Q1 = False
                End If
                ' The first item needs white text and a fill of RGB(&H4F, &H81, &HBD), which is
                ' red 79, green 129 and blue 189.
                If .Shapes(2).GroupItems(1).TextFrame.TextRange.Font.Color.RGB <> RGB(255, 255, 255) Then basCommon.Q1 = False
                If .Shapes(2).GroupItems(1).Fill.ForeColor.RGB <> RGB(&H4F, &H81, &HBD) Then basCommon.Q1 = False
            End If
        End With
    End Function

    Private Function CheckQ317() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        ' Res starts as an empty string and is filled by the registry query. A return value of 0
        ' from RegOpenQueryValue is treated as a successful read.
        Dim Res As Object, nStyle As Integer
        Res = ""
        nStyle = -1
        ' nStyle stays -1 when the value is missing or not numeric, and -1 fails.
        If RegOpenQueryValue(HKEY_CURRENT_USER, RegToolbars, "QuickAccessToolbarStyle", Res) = 0 Then
            If IsNumeric(Res) Then nStyle = CInt(Res)
        End If
        ' The Quick Access Toolbar style value read from the registry must be exactly 1.
        If nStyle <> 1 Then
            basCommon.Q1 = False
        End If
    End Function

    Private Function CheckQ318() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.Slides(1)
            ' The title on slide 1 must use 52-point text and a visible fill drawn from a theme
            ' (scheme) colour.
            If .Shapes(1).TextFrame.TextRange.Font.Size <> 52.0# Then basCommon.Q1 = False
            If .Shapes(1).Fill.Visible <> Microsoft.Office.Core.MsoTriState.msoTrue Then basCommon.Q1 = False
            If .Shapes(1).Fill.ForeColor.Type <> Microsoft.Office.Core.MsoColorType.msoColorTypeScheme Then basCommon.Q1 = False
            ' The RGB value is compared only when the theme colour is Accent 6. Office stores RGB
            ' with red in the low byte, so &H1ACAB9 means red &HB9, green &HCA and blue &H1A.
            If .Shapes(1).Fill.ForeColor.ObjectThemeColor <> Microsoft.Office.Core.MsoThemeColorIndex.msoThemeColorAccent6 Then
                basCommon.Q1 = False
            ElseIf .Shapes(1).Fill.ForeColor.RGB <> CLng(&H1ACAB9) Then
                basCommon.Q1 = False
            End If
        End With
    End Function

    Private Function CheckQ319() As Boolean
        On Error Resume Next
        basCommon.Q1 = True

        WindowsMinimize()
        ' Slides 2 and 1 are deleted, in that order, so the slides that were originally third and
        ' later are the only ones saved.
        MyApp.ActivePresentation.Slides(2).Delete()
        MyApp.ActivePresentation.Slides(1).Delete()

        Dim XMLTempFileName As String
        XMLTempFileName = GetXMLTempFileName()
        MyApp.ActivePresentation.SaveAs(XMLTempFileName, Microsoft.Office.Interop.PowerPoint.PpSaveAsFileType.ppSaveAsDefault)
        Dim res As String
        ' The first line containing "gif" must hold an accent1 colour with a 45000 shade and a
        ' 135000 saturation modulation.
        res = basFunction.ReadLineTextFileKeyword(XMLTempFileName, "gif")
        If res.IndexOf("<a:schemeClr val=" & ChrW(&H22) & "accent1" & ChrW(&H22) & "><a:shade val=" & ChrW(&H22) & "45000" & ChrW(&H22) & "/>") < 0 Then basCommon.Q1 = False
        If res.IndexOf("<a:satMod val=" & ChrW(&H22) & "135000" & ChrW(&H22) & "/>") < 0 Then basCommon.Q1 = False
    End Function

    Private Function CheckQ320() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.Slides(1)
            Dim I As Short
            ' Shapes 1 to 6 must all sit on one row. Each neighbouring pair is compared, with Top
            ' values within 1 of each other.
            For I = 1 To 5
                If ValueCheckWithError(.Shapes(I).Top, .Shapes(I + 1).Top, 1) <> True Then basCommon.Q1 = False
            Next
            Dim S1 As Integer, S() As Integer, S2 As Integer
            ' S lists the shapes from left to right, with shape 2 leftmost and then shapes 1, 3,
            ' 4, 5 and 6.
            ReDim S(5)
            S(0) = 2
            S(1) = 1
            S(2) = 3
            S(3) = 4
            S(4) = 5
            S(5) = 6
            For I = 0 To 3
                ' Each pass compares two adjacent horizontal gaps after rounding them to integers.
                ' For example, with I = 0 it compares Left(1) minus Left(2) against Left(3) minus
                ' Left(1). The four passes cover all five gaps, so the spacing must be even.
                S1 = CInt(.Shapes(S(I + 1)).Left - .Shapes(S(I)).Left)
                S2 = CInt(.Shapes(S(I + 2)).Left - .Shapes(S(I + 1)).Left)
                If ValueCheckWithError(S1, S2, 1) <> True Then basCommon.Q1 = False
            Next

            ' Shape 2, the leftmost, must also sit at a fixed position within 1 point on each
            ' axis.
            If ValueCheckWithError(.Shapes(2).Top, 131.086929#, 1) <> True Then basCommon.Q1 = False
            If ValueCheckWithError(.Shapes(2).Left, 84.37307#, 1) <> True Then basCommon.Q1 = False
        End With
    End Function

    Private Function CheckQ321() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.Slides(5)
            ' The save and search run only when shape 2 on slide 5 holds a chart. No slides are
            ' deleted first, so the whole deck is saved.
            If .Shapes(2).HasChart <> Microsoft.Office.Core.MsoTriState.msoTrue Then
                basCommon.Q1 = False
            Else
                WindowsMinimize()
                Dim XMLTempFileName As String
                XMLTempFileName = GetXMLTempFileName()
                MyApp.ActivePresentation.SaveAs(XMLTempFileName, Microsoft.Office.Interop.PowerPoint.PpSaveAsFileType.ppSaveAsDefault)

                Dim res As String
                res = basFunction.ReadLineTextFileKeyword(XMLTempFileName, "<c:chartSpace xmlns:c=" & ChrW(&H22) & "http://schemas.openxmlformats.org/drawingml/2006/chart" & ChrW(&H22))
                ' The chart-space text must contain each of the four data values as a cached
                ' value.
                If res.IndexOf("<c:v>498</c:v>") < 0 Then basCommon.Q1 = False
                If res.IndexOf("<c:v>1412</c:v>") < 0 Then basCommon.Q1 = False
                If res.IndexOf("<c:v>504</c:v>") < 0 Then basCommon.Q1 = False
                If res.IndexOf("<c:v>333</c:v>") < 0 Then basCommon.Q1 = False
            End If
        End With
    End Function

    Private Function CheckQ322() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        Dim str As String
        ' Passes only if the named PDF exists in the user's Documents folder. Its contents are not
        ' checked.
        str = basFunction.GetFolderPath(FolderType.Document) & "\第15期営業報告書.pdf"
        If basFunction.FileExist(str) <> True Then
            basCommon.Q1 = False
        End If
    End Function

    Private Function CheckQ323() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.SlideShowSettings.NamedSlideShows
            ' There must be exactly one custom show, with the expected name and 5 slides.
            If .Count <> 1 Then
                basCommon.Q1 = False
            Else
                If .Item(1).Name <> "各島の紹介" Then basCommon.Q1 = False
                If .Item(1).Count <> 5 Then basCommon.Q1 = False
                ' Position 0 of the SlideIDs array must be 0, and positions 1 to 5 must list IDs
                ' 270, 260, 266, 267 and 269 in this order.
                If .Item(1).SlideIDs(0) <> 0 Then basCommon.Q1 = False
                If .Item(1).SlideIDs(1) <> 270 Then basCommon.Q1 = False
                If .Item(1).SlideIDs(2) <> 260 Then basCommon.Q1 = False
                If .Item(1).SlideIDs(3) <> 266 Then basCommon.Q1 = False
                If .Item(1).SlideIDs(4) <> 267 Then basCommon.Q1 = False
                If .Item(1).SlideIDs(5) <> 269 Then basCommon.Q1 = False
            End If
        End With
    End Function

    Private Function CheckQ324() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.Slides(5)
            ' The chart on slide 5 must use chart style 10 and be a 100% stacked 3-D column chart.
            If .Shapes(2).Chart.ChartStyle <> 10 Then basCommon.Q1 = False
            If .Shapes(2).Chart.ChartType <> Microsoft.Office.Core.XlChartType.xl3DColumnStacked100 Then basCommon.Q1 = False
        End With
    End Function

    Private Function CheckQ325() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        ' Only the print colour setting of the active presentation is checked.
        If MyApp.ActivePresentation.PrintOptions.PrintColorType <> Microsoft.Office.Interop.PowerPoint.PpPrintColorType.ppPrintBlackAndWhite Then basCommon.Q1 = False
    End Function

    Private Function CheckQ326() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.Slides(2)
            ' Shape 2 on slide 2 must have the given width and height, each within a tolerance of
            ' 1.
            If ValueCheckWithError(.Shapes(2).Width, 566.9, 1) <> True Then basCommon.Q1 = False
            If ValueCheckWithError(.Shapes(2).Height, 283.46, 1) <> True Then basCommon.Q1 = False
        End With
    End Function

    Private Function CheckQ327() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.Slides(2)
            ' The first comment on slide 2 must match the text exactly. Its position may be off by
            ' up to 30 on each axis from (599, 158).
            If .Comments(1).Text <> "各国の人口も記載すること" Then basCommon.Q1 = False
            If ValueCheckWithError(.Comments(1).Left, 599, 30) <> True Then basCommon.Q1 = False
            If ValueCheckWithError(.Comments(1).Top, 158, 30) <> True Then basCommon.Q1 = False
        End With
    End Function

    Private Function CheckQ328() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.Slides(6)
            ' The table on slide 6 must have column 1 near 118, within 4, and column 2 near 423,
            ' within a looser 20.
            If ValueCheckWithError(.Shapes(2).Table.Columns(1).Width, 118, 4) <> True Then basCommon.Q1 = False
            If ValueCheckWithError(.Shapes(2).Table.Columns(2).Width, 423, 20) <> True Then basCommon.Q1 = False
        End With
    End Function

    Private Function CheckQ329() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.Slides(5)
            ' Slide 5 must have at least 5 shapes. Shape 5 must be an ink comment near the given
            ' bounds, using the per-value tolerances.
            If .Shapes.Count < 5 Then
                basCommon.Q1 = False
            Else
                If .Shapes(5).Type <> Microsoft.Office.Core.MsoShapeType.msoInkComment Then basCommon.Q1 = False
                If ValueCheckWithError(.Shapes(5).Left, 174, 30) <> True Then basCommon.Q1 = False
                If ValueCheckWithError(.Shapes(5).Top, 296, 20) <> True Then basCommon.Q1 = False
                If ValueCheckWithError(.Shapes(5).Width, 435, 40) <> True Then basCommon.Q1 = False
                If ValueCheckWithError(.Shapes(5).Height, 155, 40) <> True Then basCommon.Q1 = False

                ' The ink line colour must be exactly RGB(0, &H20, &H60).
                If .Shapes(5).Line.ForeColor.RGB <> RGB(0, &H20, &H60) Then basCommon.Q1 = False
            End If
        End With
    End Function

    Private Function CheckQ330() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.Slides(1)
            If .Shapes(1).TextFrame.TextRange.Text <> "南国の果物" Then basCommon.Q1 = False
            ' A second shape is allowed only if its text is empty. With a single shape, that check
            ' is skipped.
            If .Shapes.Count = 1 Then
                'OK
            ElseIf .Shapes(2).TextFrame.TextRange.Text <> "" Then
                basCommon.Q1 = False
            End If
            ' Slide 1 must have background style 6 with a visible picture fill and the two
            ' expected scheme colours. Slide 2 must not share background style 6.
            If .BackgroundStyle <> Microsoft.Office.Core.MsoBackgroundStyleIndex.msoBackgroundStyle6 Then basCommon.Q1 = False
            If .Background(1).Fill.Visible <> Microsoft.Office.Core.MsoTriState.msoTrue Then basCommon.Q1 = False
            If .Background(1).Fill.Type <> Microsoft.Office.Core.MsoFillType.msoFillPicture Then basCommon.Q1 = False
            ' CLng converts the "&H" strings as hexadecimal, so these compare against fixed RGB
            ' values.
            If .ColorScheme.Colors(Microsoft.Office.Interop.PowerPoint.PpColorSchemeIndex.ppShadow).RGB <> CLng("&HEADDCC") Then basCommon.Q1 = False
            If .ColorScheme.Colors(Microsoft.Office.Interop.PowerPoint.PpColorSchemeIndex.ppTitle).RGB <> CLng("&H9C5E46") Then basCommon.Q1 = False
            If MyApp.ActivePresentation.Slides(2).BackgroundStyle = Microsoft.Office.Core.MsoBackgroundStyleIndex.msoBackgroundStyle6 Then basCommon.Q1 = False
        End With
    End Function

    Private Function CheckQ331() As Boolean
        On Error Resume Next
        basCommon.Q1 = True

        Dim pptFileName As String
        Dim fileSize As Double
        Dim fileSize0 As Double = 3864980
        Dim fileSize1 As Double = 3905024
        Dim fileSize2 As Double = 5481940

        ' The saved document must exist in Documents, and the active presentation must carry that
        ' same name, compared without regard to case.
        pptFileName = basFunction.GetFolderPath(FolderType.Document) & "\日経電気新製品発表会.pptx"
        If basFunction.FileExist(pptFileName) <> True Then
            basCommon.Q1 = False
        End If

        If MyApp.ActivePresentation.Name.ToLower <> "日経電気新製品発表会.pptx" Then
            basCommon.Q1 = False
        End If

        ' File sizes are compared only when both name checks passed.
        If basCommon.Q1 <> True Then Exit Function

        Dim XMLTempFileName As String
        XMLTempFileName = GetXMLTempFileName()
        ' Any earlier temp file is deleted first, so the existence check after SaveAs reflects
        ' this save. If no file exists, Resume Next skips the error.
        Kill(XMLTempFileName)

        Dim fileSize3 As Double
        Dim seconds As Double = 1.0
        basFunction.WaitSecond(seconds)
        MyApp.ActivePresentation.SaveAs(XMLTempFileName, Microsoft.Office.Interop.PowerPoint.PpSaveAsFileType.ppSaveAsDefault)
        If basFunction.FileExist(XMLTempFileName) <> True Then
            basCommon.Q1 = False
        End If

        fileSize3 = basFunction.Get_File_Size(pptFileName)
        fileSize = basFunction.Get_File_Size(XMLTempFileName)

        ' A size of 0 for either file counts as a failure and stops the check.
        If fileSize = 0 Or fileSize3 = 0 Then
            basCommon.Q1 = False
            Exit Function
        End If

        ' The document must NOT be within 0.5% of 3864980 bytes (about 19325 bytes), and it must
        ' be within 1/150 of 3905024 bytes (about 26034 bytes). For example, 3880000 bytes falls
        ' inside both windows and fails.
        If ValueCheckWithError(fileSize3, fileSize0, fileSize0 / 200) = True Then basCommon.Q1 = False

        If ValueCheckWithError(fileSize3, fileSize1, fileSize1 / 150) <> True Then basCommon.Q1 = False

        ' The fresh copy saved to the temp path must be within 5% of 5481940 bytes, that is,
        ' within about 274097 bytes.
        If ValueCheckWithError(fileSize, fileSize2, fileSize2 / 20) <> True Then basCommon.Q1 = False
    End Function

    Private Function CheckQ332() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        Dim Res As Object, nKey As Integer, nValue As Integer
        Res = ""
        nKey = -1
        nValue = -1
        ' AutoRecovery saving must be switched on with a value of exactly 1. A missing or
        ' non-numeric value keeps -1 and fails.
        If RegOpenQueryValue(HKEY_CURRENT_USER, RegOptions, "SaveAutoRecoveryInfo", Res) = 0 Then
            If IsNumeric(Res) Then nKey = CInt(Res)
        End If
        'Save AutoRecoveryInfo in every X minutes..
        If RegOpenQueryValue(HKEY_CURRENT_USER, RegOptions, "FrequencyToSaveAutoRecoveryInfo", Res) = 0 Then
            If IsNumeric(Res) Then nValue = CInt(Res)
        End If

        If nKey <> 1 Then
            basCommon.Q1 = False
        End If
        ' The save interval must be exactly 5.
        If nValue <> 5 Then
            basCommon.Q1 = False
        End If
    End Function

    Private Function CheckQ333() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        Dim str As String, I As Integer
        ' The PNG must exist in the folder returned for ID 39. Its size must be within 500000
        ' bytes of 917504, which allows roughly 417504 to 1417504 bytes.
        str = basFunction.GetFolderPath(39) & "\記念日PNG.png"
        If basFunction.FileExist(str) <> True Then
            basCommon.Q1 = False
        Else
            I = basFunction.Get_File_Size(str)
            If ValueCheckWithError(I, 917504, 500000.0#) <> True Then basCommon.Q1 = False
        End If

    End Function

    Private Function CheckQ334() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.Slides(3).Shapes(4)
            ' The line on shape 4 of slide 3 must be 4.5 points wide and single style, and it must
            ' use the Accent 4 theme colour with that exact RGB value.
            If .Line.Weight <> 4.5 Then basCommon.Q1 = False
            If .Line.ForeColor.Type <> Microsoft.Office.Core.MsoColorType.msoColorTypeScheme Then basCommon.Q1 = False
            If .Line.ForeColor.ObjectThemeColor <> Microsoft.Office.Core.MsoThemeColorIndex.msoThemeColorAccent4 Then basCommon.Q1 = False
            If .Line.ForeColor.RGB <> CLng("&H9D6339") Then basCommon.Q1 = False
            If .Line.Style <> Microsoft.Office.Core.MsoLineStyle.msoLineSingle Then basCommon.Q1 = False
        End With
    End Function

    Private Function CheckQ335() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.Slides(5)
            ' The chart on slide 5 must have no title and no legend and must be a clustered bar
            ' chart.
            If .Shapes(2).Chart.HasTitle Then basCommon.Q1 = False
            If .Shapes(2).Chart.HasLegend Then basCommon.Q1 = False

            If .Shapes(2).Chart.ChartType <> Microsoft.Office.Core.XlChartType.xlBarClustered Then basCommon.Q1 = False
        End With
    End Function

    Private Function CheckQ336() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        With MyApp.ActivePresentation.Slides(3)
            ' Slide 3 must have exactly four animations, each a Fly effect from the right.
            If .TimeLine.MainSequence.Count <> 4 Then
                basCommon.Q1 = False
            Else
                Dim I As Integer
                For I = 1 To 4
                    If .TimeLine.MainSequence.Item(I).EffectType <> Microsoft.Office.Interop.PowerPoint.MsoAnimEffect.msoAnimEffectFly Then basCommon.Q1 = False
                    If .TimeLine.MainSequence.Item(I).EffectParameters.Direction <> Microsoft.Office.Interop.PowerPoint.MsoAnimDirection.msoAnimDirectionRight Then basCommon.Q1 = False
                Next
                ' The display names must contain these words in this order, which fixes the
                ' animation sequence.
                If .TimeLine.MainSequence.Item(1).DisplayName.IndexOf("今まで") < 0 Then basCommon.Q1 = False
                If .TimeLine.MainSequence.Item(2).DisplayName.IndexOf("更新作業") < 0 Then basCommon.Q1 = False
                If .TimeLine.MainSequence.Item(3).DisplayName.IndexOf("言語") < 0 Then basCommon.Q1 = False
                If .TimeLine.MainSequence.Item(4).DisplayName.IndexOf("タイマー") < 0 Then basCommon.Q1 = False
            End If
        End With
    End Function

    Private Function CheckQ337() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        ' Exactly one presentation must be open, and the Revisions command bar must be visible.
        If MyApp.Presentations.Count <> 1 Then
            basCommon.Q1 = False
        ElseIf MyApp.CommandBars.Item("Revisions").Visible <> True Then
            basCommon.Q1 = False
        End If
    End Function

    Private Function CheckQ338() As Boolean
        On Error Resume Next
        basCommon.Q1 = True

        Dim str As String, str1 As String
        ' The packaged folder in Documents must contain the presentation, the package button
        ' image, the text file and AUTORUN.INF.
        str1 = basFunction.GetFolderPath(FolderType.Document) & "\南国の紹介\"
        str = str1 & "p03-38.pptx"
        If basFunction.FileExist(str) <> True Then
            basCommon.Q1 = False
        End If
        str = str1 & "PresentationPackage\button.jpg"
        If basFunction.FileExist(str) <> True Then
            basCommon.Q1 = False
        End If
        str = str1 & "このスライドについて.txt"
        If basFunction.FileExist(str) <> True Then
            basCommon.Q1 = False
        End If
        str = str1 & "AUTORUN.INF"
        If basFunction.FileExist(str) <> True Then
            basCommon.Q1 = False
        End If

        Dim hWnd1 As Integer, Class1 As String
        Class1 = "CabinetWClass"
        ' An open window of class CabinetWClass (a File Explorer folder window) fails the check.
        ' Windows of that class are then closed.
        hWnd1 = FindWindow(Class1, vbNullString)
        If hWnd1 <> 0 Then
            basCommon.Q1 = False
            basFunction.CloseWindowByClassName(Class1)
        End If
    End Function

    Private Function CheckQ339() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        ' Gridlines must be displayed, and the grid spacing must be within 1 of the given value.
        If MyApp.DisplayGridLines <> Microsoft.Office.Core.MsoTriState.msoTrue Then
            basCommon.Q1 = False
        End If
        If ValueCheckWithError(MyApp.ActivePresentation.GridDistance, 28.3499756, 1) <> True Then basCommon.Q1 = False

    End Function

    Private Function CheckQ340() As Boolean
        On Error Resume Next
        basCommon.Q1 = True
        Dim I As Short
        With MyApp.ActivePresentation.Slides(1)
            ' The first animation must be a Faded Zoom, and the display names of the first two
            ' animations must contain the given character.
            If .TimeLine.MainSequence.Item(1).EffectType <> Microsoft.Office.Interop.PowerPoint.MsoAnimEffect.msoAnimEffectFadedZoom Then basCommon.Q1 = False
            If .TimeLine.MainSequence.Item(1).DisplayName.IndexOf("ぱ") < 0 Then basCommon.Q1 = False
            ' With the required count of 7, items 2 to 6 must be Appear and item 7 must be Bounce.
            ' The count is tested last, so a shorter sequence still runs the loop over fewer items
            ' before failing.
            For I = 2 To .TimeLine.MainSequence.Count - 1
                If .TimeLine.MainSequence.Item(I).EffectType <> Microsoft.Office.Interop.PowerPoint.MsoAnimEffect.msoAnimEffectAppear Then basCommon.Q1 = False
            Next
            If .TimeLine.MainSequence.Item(.TimeLine.MainSequence.Count).EffectType <> Microsoft.Office.Interop.PowerPoint.MsoAnimEffect.msoAnimEffectBounce Then basCommon.Q1 = False

            If .TimeLine.MainSequence.Item(2).DisplayName.IndexOf("ぱ") < 0 Then basCommon.Q1 = False
            If .TimeLine.MainSequence.Count <> 7 Then basCommon.Q1 = False
        End With
    End Function

End Module
