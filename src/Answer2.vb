' Checks forty PowerPoint exercises by inspecting the running application through the PowerPoint
' and Office interop object models. CheckQ2 maps a 0-based question index to one private check.
' Each check starts Q1 at True and clears it whenever a slide, shape, view, application setting,
' registry value or file on disk differs from the expected state, and CheckQ2 returns that Q1.
' Every check runs under On Error Resume Next, so a missing slide, shape or property does not end
' it. Some checks change the open presentation by deleting slides, minimizing windows, saving over
' its file or saving it under a temporary name whose text is then searched.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop.PowerPoint

Module Answer2

    ' ------------------------------------------------------------
    '   Q2の回答チェック関数
    '     QuestinIndex : 設問番号(0～）
    ' ------------------------------------------------------------
    Public Function CheckQ2(ByVal QuestionIndex As Short) As Boolean
        ' Callers pass a 0-based index, and adding 1 maps 0 to 39 onto Cases 1 to 40. Each check
        ' leaves its result in Q1, which is returned. Any other index matches no Case, and False
        ' is returned.
        QuestionIndex = QuestionIndex + 1

        Q1 = False
        Select Case QuestionIndex
            Case 1
                CheckQ201()
            Case 2
                CheckQ202()
            Case 3
                CheckQ203()
            Case 4
                CheckQ204()
            Case 5
                CheckQ205()
            Case 6
                CheckQ206()
            Case 7
                CheckQ207()
            Case 8
                CheckQ208()
            Case 9
                CheckQ209()
            Case 10
                CheckQ210()
            Case 11
                CheckQ211()
            Case 12
                CheckQ212()
            Case 13
                CheckQ213()
            Case 14
                CheckQ214()
            Case 15
                CheckQ215()
            Case 16
                CheckQ216()
            Case 17
                CheckQ217()
            Case 18
                CheckQ218()
            Case 19
                CheckQ219()
            Case 20
                CheckQ220()
            Case 21
                CheckQ221()
            Case 22
                CheckQ222()
            Case 23
                CheckQ223()
            Case 24
                CheckQ224()
            Case 25
                CheckQ225()
            Case 26
                CheckQ226()
            Case 27
                CheckQ227()
            Case 28
                CheckQ228()
            Case 29
                CheckQ229()
            Case 30
                CheckQ230()
            Case 31
                CheckQ231()
            Case 32
                CheckQ232()
            Case 33
                CheckQ233()
            Case 34
                CheckQ234()
            Case 35
                CheckQ235()
            Case 36
                CheckQ236()
            Case 37
                CheckQ237()
            Case 38
                CheckQ238()
            Case 39
                CheckQ239()
            Case 40
                CheckQ240()
        End Select
        ' None of the CheckQ2nn functions assigns its own Boolean return value, so only Q1 carries
        ' the outcome back here.
        Return Q1
    End Function

    ' ----------------------------------------------------------------
    ' Q2-01:   「ゲームの達人」の動画について
    ' ----------------------------------------------------------------
    Private Function CheckQ201() As Boolean
        ' All three PlaySettings reads use the fourth shape on slide 2. It must play on entry, and
        ' looping and rewinding must both be off. A read error moves execution past the failing
        ' statement instead of ending the check.
        On Error Resume Next

        Q1 = True

        ' 自動再生
        If MyApp.ActivePresentation.Slides(2).Shapes(4).AnimationSettings.PlaySettings.PlayOnEntry <> MsoTriState.msoTrue Then
            Q1 = False
        End If

        ' 停止するまで繰り返す
        If MyApp.ActivePresentation.Slides(2).Shapes(4).AnimationSettings.PlaySettings.LoopUntilStopped <> MsoTriState.msoFalse Then
            Q1 = False
        End If

        ' 最初に巻き戻す
        If MyApp.ActivePresentation.Slides(2).Shapes(4).AnimationSettings.PlaySettings.RewindMovie <> MsoTriState.msoFalse Then
            Q1 = False
        End If
    End Function

    ' ----------------------------------------------------------------
    ' Q2-02:   「白黒印刷」表示モードについて
    ' ----------------------------------------------------------------
    Private Function CheckQ202() As Boolean

        ' Passes only when the first document window is in black-and-white mode and slide sorter
        ' view, the Grayscale View command bar is visible, and the caption of its second control
        ' contains the literal text. IndexOf returns -1 when that text is absent.
        On Error Resume Next
        Q1 = True

        If MyApp.ActivePresentation.Windows(1).BlackAndWhite <> MsoTriState.msoTrue Then
            Q1 = False
        End If
        If MyApp.ActivePresentation.Windows(1).View.Type <> PpViewType.ppViewSlideSorter Then
            Q1 = False
        End If
        With MyApp.CommandBars
            If .Item("Grayscale View").Visible = False Then Q1 = False
            If .Item("Grayscale View").Controls(2).Caption.IndexOf("グレー") < 0 Then Q1 = False
        End With

    End Function

    ' ----------------------------------------------------------------
    ' Q2-03:   白黒スライドについて
    ' ----------------------------------------------------------------
    Private Function CheckQ203() As Boolean

        On Error Resume Next
        Q1 = True
        ' Walks every slide. Slides 8 and 9 need a 2-second transition with a sound file whose
        ' lowercased name equals camera.wav, so Camera.WAV also passes. Every other slide must
        ' have no transition sound. With fewer than eight slides the Case 8, 9 branch never runs.
        For i As Integer = 1 To MyApp.ActivePresentation.Slides.Count
            Select Case i
                Case 8, 9
                    ' 8, 9ページ目
                    With MyApp.ActivePresentation.Slides(i)
                        If .SlideShowTransition.Duration <> 2 Then Q1 = False
                        If .SlideShowTransition.SoundEffect.Type <> PpSoundEffectType.ppSoundFile Then
                            Q1 = False
                        Else
                            If .SlideShowTransition.SoundEffect.Name.ToLower <> "camera.wav" Then Q1 = False
                        End If
                    End With
                Case Else
                    ' 8, 9以外のページ
                    With MyApp.ActivePresentation.Slides(i)
                        If .SlideShowTransition.SoundEffect.Type <> PpSoundEffectType.ppSoundNone Then Q1 = False
                    End With
            End Select

            ' Applies to every slide whichever branch ran above: timed advance off, an advance
            ' time of 0 and no sound looping until the next slide.
            With MyApp.ActivePresentation.Slides(i)
                If .SlideShowTransition.AdvanceOnTime <> MsoTriState.msoFalse Then Q1 = False
                If .SlideShowTransition.AdvanceTime <> 0 Then Q1 = False
                If .SlideShowTransition.LoopSoundUntilNext <> MsoTriState.msoFalse Then Q1 = False
            End With
        Next

    End Function

    ' ----------------------------------------------------------------
    ' Q2-04:   箇条書き文字列の段組みについて
    ' ----------------------------------------------------------------
    Private Function CheckQ204() As Boolean

        ' Both settings are read from the second shape on slide 2 through TextFrame2, which
        ' exposes the Column object, and either mismatch clears Q1.
        On Error Resume Next
        Q1 = True

        ' 段組み：1段 文字のサイズ：20
        If MyApp.ActivePresentation.Slides(2).Shapes(2).TextFrame2.Column.Number <> 1 Then Q1 = False
        If MyApp.ActivePresentation.Slides(2).Shapes(2).TextFrame2.TextRange.Font.Size <> 20 Then Q1 = False

    End Function

    ' ----------------------------------------------------------------
    ' Q2-05:   印刷物のレイアウト設定について
    ' ----------------------------------------------------------------
    Private Function CheckQ205() As Boolean

        On Error Resume Next
        Q1 = True

        ' The print options must request three-slides-per-page handouts in pure black and white.
        With MyApp.ActivePresentation
            If .PrintOptions.OutputType <> PpPrintOutputType.ppPrintOutputThreeSlideHandouts Then Q1 = False
            If .PrintOptions.PrintColorType <> PpPrintColorType.ppPrintPureBlackAndWhite Then Q1 = False
        End With

        ' The Latin part of fn is lowercase, so lowercasing the presentation name before IndexOf
        ' lets an upper-case .PPTX extension match as well.
        Dim fn As String = "パソコン生活の参考資料.pptx"
        ' The path joins the folder that GetFolderPath returns for FolderType.Document with the
        ' file name, so the saved file has to sit directly in that folder.
        Dim path As String = GetFolderPath(FolderType.Document) & "\" & fn
        ' 印刷するファイル名が正しいか
        If MyApp.ActivePresentation.Name.ToLower.IndexOf(fn) < 0 Then Q1 = False
        ' ファイルが存在するか
        If FileExist(path) = False Then Q1 = False

    End Function

    ' ----------------------------------------------------------------
    ' Q2-06:   図の複数選択と位置合わせについて
    ' ----------------------------------------------------------------
    Private Function CheckQ206() As Boolean

        On Error Resume Next
        Q1 = True
        ' Group items 1 to 5 must have non-decreasing Left values, each no further right than the
        ' next. For example, Lefts 10, 10, 40, 40, 70 pass, while 50 followed by 40 fails. Items 4
        ' and 6, then 5 and 7, go through ValueCheckWithError with 20 and 10 as third argument,
        ' and the SmartArt layout name is compared exactly.
        With MyApp.ActivePresentation.Slides(1).Shapes(1)
            ' 左揃え、間隔を同じに配置する(縦に関係する部分)
            If .GroupItems(1).Left > .GroupItems(2).Left Then Q1 = False
            If .GroupItems(2).Left > .GroupItems(3).Left Then Q1 = False
            If .GroupItems(3).Left > .GroupItems(4).Left Then Q1 = False
            If .GroupItems(4).Left > .GroupItems(5).Left Then Q1 = False
            ' ２番目以降の必要なオブジェクト同士の間隔
            If ValueCheckWithError(.GroupItems(4).Left, .GroupItems(6).Left, 20) = False Then Q1 = False
            If ValueCheckWithError(.GroupItems(5).Left, .GroupItems(7).Left, 10) = False Then Q1 = False

            ' 方向設定：横方向
            If .SmartArt.Layout.Name <> "横方向階層" Then Q1 = False
        End With

    End Function

    ' ----------------------------------------------------------------
    ' Q2-07:   スライドの操作 - レイアウト
    ' ----------------------------------------------------------------
    Private Function CheckQ207() As Boolean

        On Error Resume Next
        Q1 = True

        WindowsMinimize()

        ' Slides are deleted from the highest index down so that each later index still points at
        ' the intended original slide. Deleting 6, 5, 4, 2 and 1 leaves original slide 3 first,
        ' followed by any slides that were beyond 6. Deleting 1 first would shift old slide 6 to
        ' index 5. The open presentation itself loses these slides.
        MyApp.ActivePresentation.Slides(6).Delete()
        MyApp.ActivePresentation.Slides(5).Delete()
        MyApp.ActivePresentation.Slides(4).Delete()
        MyApp.ActivePresentation.Slides(2).Delete()
        MyApp.ActivePresentation.Slides(1).Delete()

        Dim fnXml As String = GetXMLTempFileName()
        ' SaveAs writes the reduced presentation in the default format under the temporary name,
        ' and afterwards the active presentation is tied to that file instead of the one that was
        ' opened.
        MyApp.ActivePresentation.SaveAs(fnXml, PpSaveAsFileType.ppSaveAsDefault)

        ' ReadLineTextFileKeyword is given the saved file and the keyword Chart. The text it
        ' returns must contain both axis fragments, maximum 0.8 and major unit 0.2, exactly as
        ' written in the literals, quotes included.
        Dim s As String = ReadLineTextFileKeyword(fnXml, "Chart")
        If s.IndexOf("<c:max val=""0.8""/>") < 0 Then Q1 = False
        If s.IndexOf("<c:majorUnit val=""0.2""/>") < 0 Then Q1 = False
    End Function

    ' ----------------------------------------------------------------
    ' Q2-08:   スライドマスター表示について
    ' ----------------------------------------------------------------
    Private Function CheckQ208() As Boolean
        On Error Resume Next
        Q1 = True
        Q1 = True

        With MyApp.ActivePresentation
            ' Pane 2 of the first window must be showing slide view.
            If .Windows(1).Panes(2).ViewType <> PpViewType.ppViewSlide Then Q1 = False

            ' トラベル
            If .TemplateName <> "トラベル" Then Q1 = False
            ' Each slide-master scheme colour is compared as a whole RGB value against a fixed
            ' constant, so any one differing colour clears Q1.
            With .SlideMaster.ColorScheme
                ' ２段目の左端から３番目
                If .Colors(PpColorSchemeIndex.ppShadow).RGB <> &HEDE7F4 Then Q1 = False
                ' ２段目の左端から４番目
                If .Colors(PpColorSchemeIndex.ppTitle).RGB <> &H9A3FB1 Then Q1 = False
                ' ２段目の左端から５番目
                If .Colors(PpColorSchemeIndex.ppFill).RGB <> &H683DB8 Then Q1 = False
                ' ２段目の左から６番目
                If .Colors(PpColorSchemeIndex.ppAccent1).RGB <> &HBB66AC Then Q1 = False
                ' ２段目の左から７番目
                If .Colors(PpColorSchemeIndex.ppAccent2).RGB <> &H66DEFF Then Q1 = False
                ' ２段目の左から８番目
                If .Colors(PpColorSchemeIndex.ppAccent3).RGB <> &HC590D4 Then Q1 = False
            End With
            ' The first shape of slide 3 must have a visible, tiled texture fill, and its vertical
            ' scale goes to ValueCheckWithError with 0.4 and 0.01.
            With .Slides(3)
                ' 「デモ」ページの背景
                ' 背景をテクスチャで塗りつぶし
                If .Shapes(1).Fill.Visible <> MsoTriState.msoTrue Then Q1 = False
                If .Shapes(1).Fill.Type <> MsoFillType.msoFillTextured Then Q1 = False
                ' [縦倍率]の値
                If .Shapes(1).Fill.TextureTile <> MsoTriState.msoTrue Then Q1 = False
                If ValueCheckWithError(.Shapes(1).Fill.TextureVerticalScale, 0.4, 0.01) = False Then Q1 = False
            End With
        End With

    End Function

    ' ----------------------------------------------------------------
    ' Q2-09:   ヘッダーとフッターについて
    ' ----------------------------------------------------------------
    Private Function CheckQ209() As Boolean
        On Error Resume Next
        Q1 = True

        ' Loops over all slides with a Short counter. Slide 1 must hide its footer. Each later
        ' slide must show it, and its master's fourth shape must be visible with exactly the
        ' expected text, so this master check repeats once for every slide.
        For i As Short = 1 To MyApp.ActivePresentation.Slides.Count
            If i = 1 Then
                ' タイトルスライドの場合
                If MyApp.ActivePresentation.Slides(1).HeadersFooters.Footer.Visible <> MsoTriState.msoFalse Then Q1 = False
            Else
                If MyApp.ActivePresentation.Slides(i).HeadersFooters.Footer.Visible <> MsoTriState.msoTrue Then Q1 = False
                If MyApp.ActivePresentation.Slides(i).Master.Shapes(4).Visible <> MsoTriState.msoTrue Then Q1 = False
                If MyApp.ActivePresentation.Slides(i).Master.Shapes(4).TextFrame.TextRange.Text <> "BP音楽教室" Then Q1 = False
            End If
            ' Slide numbers and date/time must be hidden on every slide, including the title
            ' slide.
            If MyApp.ActivePresentation.Slides(i).HeadersFooters.SlideNumber.Visible <> MsoTriState.msoFalse Then Q1 = False
            If MyApp.ActivePresentation.Slides(i).HeadersFooters.DateAndTime.Visible <> MsoTriState.msoFalse Then Q1 = False
        Next
    End Function

    ' ----------------------------------------------------------------
    ' Q2-10:   メモ表示モードについて
    ' ----------------------------------------------------------------
    Private Function CheckQ210() As Boolean
        On Error Resume Next
        Q1 = True

        ' The first window must be in notes page view at zoom 75, compared exactly. Notes are read
        ' from the second shape of each notes page. Slide 2 must hold exactly the expected
        ' sentence, and slides 1 and 3 must hold no text, so a stray note on either of them fails.
        With MyApp.ActivePresentation
            ' メモ表示モードで
            If .Windows(1).ViewType <> PpViewType.ppViewNotesPage Then Q1 = False
            ' 縮小率：75%
            If .Windows(1).View.Zoom <> 75 Then Q1 = False
            ' コモリグマ文字列確認
            If .Slides(2).NotesPage.Shapes(2).TextFrame.TextRange.Text <> "答えはコモリグマ" Then Q1 = False
            ' 変なメモがないか
            If .Slides(1).NotesPage.Shapes(2).TextFrame.TextRange.Text <> "" Then Q1 = False
            If .Slides(3).NotesPage.Shapes(2).TextFrame.TextRange.Text <> "" Then Q1 = False
        End With

    End Function

    ' ----------------------------------------------------------------
    ' Q2-11:   オートコレクト機能における入力オートフォーマットについて
    ' ----------------------------------------------------------------
    Private Function CheckQ211() As Boolean
        On Error Resume Next
        Q1 = True
        Dim blnUpperCase As Boolean
        Dim blnAutoFormat As Boolean

        ' v receives each registry value in turn and is reused for the second query.
        Dim v As Object = ""
        ' ２文字ルールの無効
        blnUpperCase = False
        ' オートフォーマット
        blnAutoFormat = False
        ' 1 - HKEY_CURRENT_USER
        If RegOpenQueryValue(RegRoot.HKEY_CURRENT_USER, RegProofingTools, _
                "IgnoreUpperCase", v) = 0 Then
            If IsNumeric(v) Then
                If CInt(v) = 1 Then
                    blnUpperCase = True
                End If
            End If
        End If
        If RegOpenQueryValue(RegRoot.HKEY_CURRENT_USER, RegProofingTools, _
                "PowerPointSpellingOptions", v) = 0 Then
            If IsNumeric(v) Then
                ' Only bit &H2 is tested and other bits do not matter. A value of 3 gives 3 And 2
                ' = 2 and passes, while 5 gives 5 And 2 = 0 and fails.
                If &H2 = (CInt(v) And &H2) Then
                    blnAutoFormat = True
                End If
            End If
        End If
        ' Both registry settings are required, and either flag being False clears Q1.
        If blnUpperCase = False Or blnAutoFormat = False Then Q1 = False

    End Function

    ' ----------------------------------------------------------------
    ' Q2-12:   全画面表示時のスライドの自動切り替えについて
    ' ----------------------------------------------------------------
    Private Function CheckQ212() As Boolean
        On Error Resume Next
        Q1 = True

        ' From slide 2 on, each slide must advance after 10 seconds, not on click, with the
        ' push-up entry effect. With a single slide the loop does not run.
        For i As Integer = 2 To MyApp.ActivePresentation.Slides.Count
            With MyApp.ActivePresentation.Slides(i).SlideShowTransition
                If .AdvanceOnTime <> MsoTriState.msoTrue Then Q1 = False
                If .AdvanceTime <> 10 Then Q1 = False
                If .AdvanceOnClick <> MsoTriState.msoFalse Then Q1 = False
                ' 切り替え効果：プッシュ
                If .EntryEffect <> PpEntryEffect.ppEffectPushUp Then Q1 = False
            End With
        Next
        ' Slide 1 is checked separately and only for timed advance being off, so its click setting
        ' and effect are not examined.
        With MyApp.ActivePresentation.Slides(1).SlideShowTransition

            ' 自動で切り替える時間チェック
            ' 切り替え効果「そのようなスライドの切り替え方はない」
            If .AdvanceOnTime <> MsoTriState.msoFalse Then Q1 = False
        End With

    End Function

    ' ----------------------------------------------------------------
    ' Q2-13:   アプリケーションウィンドウの表示位置について
    ' ----------------------------------------------------------------
    Private Function CheckQ213() As Boolean

        On Error Resume Next
        Q1 = True

        ' Requires exactly one open presentation with exactly two windows. Otherwise no window
        ' geometry is read and nothing is minimized.
        If MyApp.Presentations.Count <> 1 Then
            Q1 = False
        ElseIf MyApp.ActivePresentation.Windows.Count <> 2 Then
            Q1 = False
        Else

            ' ウィンドウの状態を指定
            MyApp.WindowState = PpWindowState.ppWindowNormal

            ' Both windows must share Top and Height exactly, which places them side by side. They
            ' are measured after the application window has been put into normal state.
            If MyApp.ActivePresentation.Windows(1).Top <> MyApp.ActivePresentation.Windows(2).Top Then Q1 = False
            If MyApp.ActivePresentation.Windows(1).Height <> MyApp.ActivePresentation.Windows(2).Height Then Q1 = False

            ' The window with the smaller Left is taken as the one that should be in normal view,
            ' and the other as the slide sorter. For example, a Left of 600 for window 1 and 0 for
            ' window 2 swaps the indexes to 2 and 1. With equal Lefts, window 1 stays the
            ' normal-view candidate.
            Dim idxNormal As Short = 1
            Dim idxOutline As Short = 2
            If MyApp.Presentations(1).Windows(1).Left > MyApp.Presentations(1).Windows(2).Left Then
                idxNormal = 2 : idxOutline = 1
            End If

            ' 2段目：ノーマル表示モード
            If MyApp.Presentations(1).Windows(idxNormal).ViewType <> PpViewType.ppViewNormal Then
                Q1 = False
            End If
            ' 3段目：スライド一覧表示モード
            If MyApp.Presentations(1).Windows(idxOutline).ViewType <> PpViewType.ppViewSlideSorter Then
                Q1 = False
            End If

            ' Windows are minimized only on this path, after both view types have been read.
            WindowsMinimize()
        End If

    End Function

    ' ----------------------------------------------------------------
    ' Q2-14:   箇条書き文字列の設定について
    ' ----------------------------------------------------------------
    Private Function CheckQ214() As Boolean
        ' Both reads use the second shape on slide 3. SpaceWithin is compared exactly, so a
        ' spacing of 1.49 fails just as 1.0 would.
        On Error Resume Next
        Q1 = True

        ' 「縦書き」を選択
        If MyApp.ActivePresentation.Slides(3).Shapes(2).TextFrame.Orientation <> Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationVerticalFarEast Then Q1 = False
        ' 行間:1.5
        If MyApp.ActivePresentation.Slides(3).Shapes(2).TextFrame.TextRange.ParagraphFormat.SpaceWithin <> 1.5 Then Q1 = False
    End Function

    ' ----------------------------------------------------------------
    ' Q2-15:   コメントの編集と移動について
    ' ----------------------------------------------------------------
    Private Function CheckQ215() As Boolean
        On Error Resume Next
        Q1 = True

        With MyApp.ActivePresentation.Slides(5)
            ' Exactly one comment must exist on slide 5. Only then are its text and position read,
            ' so a second comment fails the check even when one of the two is right.
            If .Comments.Count <> 1 Then
                Q1 = False
            Else
                ' 「コメント」
                If .Comments(1).Text <> "モニター100名" Then Q1 = False
                ' 0.5の誤差があったので緩和
                If Not (ValueCheckWithError(.Comments(1).Left, 13.375, 1) And _
                    ValueCheckWithError(.Comments(1).Top, 4.5, 0.5)) Then Q1 = False
            End If
        End With
    End Function

    ' ----------------------------------------------------------------
    ' Q2-16:   スライドマスター色の変更について
    ' ----------------------------------------------------------------
    Private Function CheckQ216() As Boolean
        On Error Resume Next
        Q1 = True

        ' From slide 2 on, the first shape's text must carry one fixed RGB colour while the
        ' master's first shape keeps another. Slide 1 must still show the master's value. With one
        ' slide the loop is skipped and only slide 1 is examined.
        For i As Integer = 2 To MyApp.ActivePresentation.Slides.Count
            With MyApp.ActivePresentation.Slides(i)
                If .Shapes(1).TextFrame.TextRange.Font.Color.RGB <> &HA03070 Then Q1 = False
                With .Master
                    If .Shapes(1).TextFrame.TextRange.Font.Color.RGB <> &H475E67 Then Q1 = False
                End With
            End With
        Next

        With MyApp.ActivePresentation.Slides(1)
            If .Shapes(1).TextFrame.TextRange.Font.Color.RGB <> &H475E67 Then Q1 = False
        End With

    End Function

    ' ----------------------------------------------------------------
    ' Q2-17:   スライドの操作 - 順序の入れかえ
    ' ----------------------------------------------------------------
    Private Function CheckQ217() As Boolean
        On Error Resume Next
        Q1 = True

        ' Expected SlideID for each position. A SlideID stays with its slide when the slide is
        ' moved, so this list fixes the required order. Ans is 0-based, hence Ans(i - 1) for slide
        ' i.
        Dim Ans() As Integer = {256, 261, 270, 262, _
                269, 264, 268, 267}
        ' The count is checked first, so the eight comparisons run only when exactly eight slides
        ' exist.
        If MyApp.ActivePresentation.Slides.Count <> 8 Then
            Q1 = False
        Else
            For i As Integer = 1 To 8
                If MyApp.ActivePresentation.Slides(i).SlideID <> Ans(i - 1) Then Q1 = False
            Next
        End If
    End Function

    ' ----------------------------------------------------------------
    ' Q2-18:   棒グラフの作成について
    ' ----------------------------------------------------------------
    Private Function CheckQ218() As Boolean
        On Error Resume Next
        Q1 = True

        ' 種類：3-D 100% 積み上げ縦棒、スタイル：34番目
        With MyApp.ActivePresentation.Slides(6).Shapes(2)
            ' The chart in the second shape of slide 6 must be the 3-D 100% stacked column type
            ' with chart style 34, both compared exactly.
            If .Chart.ChartType <> Microsoft.Office.Core.XlChartType.xl3DColumnStacked100 Then Q1 = False
            If .Chart.ChartStyle <> 34 Then Q1 = False
        End With
    End Function

    ' ----------------------------------------------------------------
    ' Q2-19:   グループ化と解除について
    ' ----------------------------------------------------------------
    Private Function CheckQ219() As Boolean
        On Error Resume Next
        Q1 = True

        MyApp.ActivePresentation.Slides(5).Shapes(3).Select()
        With MyApp.ActivePresentation.Slides(5).Shapes(3)
            ' １つめのグループの数
            If .GroupItems.Count <> 6 Then
                Q1 = False
            Else
                ' Even group items 2, 4 and 6 must carry the three captions, and odd items 1, 3
                ' and 5 the expected arrow and arc AutoShape types, so items in a different order
                ' fail. These reads happen only when the group has exactly six items.
                If .GroupItems(2).TextFrame.TextRange.Text <> "高齢者支援センターの開設" Then Q1 = False
                If .GroupItems(4).TextFrame.TextRange.Text <> "児童向け自然学習設備の開設" Then Q1 = False
                If .GroupItems(6).TextFrame.TextRange.Text <> "観光客向けガイドマップの作成" Then Q1 = False

                ' 図形の種類
                If .GroupItems(1).AutoShapeType <> MsoAutoShapeType.msoShapeCircularArrow Then Q1 = False
                If .GroupItems(3).AutoShapeType <> MsoAutoShapeType.msoShapeLeftCircularArrow Then Q1 = False
                If .GroupItems(5).AutoShapeType <> MsoAutoShapeType.msoShapeBlockArc Then Q1 = False
            End If
        End With

    End Function

    ' ----------------------------------------------------------------
    ' Q2-20:   表示の変更について
    ' ----------------------------------------------------------------
    Private Function CheckQ220() As Boolean
        ' Reads only the first document window, which must be in slide sorter view at zoom 98,
        ' both compared exactly.
        On Error Resume Next
        Q1 = True

        ' 表示モード：スライド一覧
        ' スライドペインビューで見てしまったので停止、アクティブウィンドウにかえる
        If MyApp.ActivePresentation.Windows(1).ViewType <> PpViewType.ppViewSlideSorter Then Q1 = False
        ' 縮小率:98%
        If MyApp.ActivePresentation.Windows(1).View.Zoom <> 98 Then Q1 = False

    End Function

    ' ----------------------------------------------------------------
    ' Q2-21:   箇条書き文字列を表に変換することについて
    ' ----------------------------------------------------------------
    Private Function CheckQ221() As Boolean
        On Error Resume Next
        Q1 = True

        With MyApp.ActivePresentation.Slides(4)
            ' Slide 4 must hold exactly two shapes: the title text in shape 2 and a table in shape
            ' 1. The ElseIf chain reads rows only when a table exists and columns only when there
            ' are 4 rows, so the first mismatch ends the table checks. For example, a 4 by 2 table
            ' fails on the column count.
            If .Shapes.Count <> 2 Then
                Q1 = False
            Else
                If .Shapes(2).TextFrame.TextRange.Text <> "宿泊料金" Then Q1 = False
                If .Shapes(1).HasTable <> MsoTriState.msoTrue Then
                    Q1 = False
                ElseIf .Shapes(1).Table.Rows.Count <> 4 Then
                    Q1 = False
                ElseIf .Shapes(1).Table.Columns.Count <> 3 Then
                    Q1 = False
                End If
            End If
        End With
        ' Separately from slide 4, the presentation must contain exactly six slides.
        If MyApp.ActivePresentation.Slides.Count <> 6 Then Q1 = False

    End Function

    ' ----------------------------------------------------------------
    ' Q2-22:   スライド ショーの作成について
    ' ----------------------------------------------------------------
    Private Function CheckQ222() As Boolean
        On Error Resume Next
        Q1 = True

        ' 「名前付きスライドショー」が1番目にある
        With MyApp.ActivePresentation.SlideShowSettings
            ' Exactly one named slide show must exist before its name and contents are read.
            If .NamedSlideShows.Count <> 1 Then
                Q1 = False
            Else
                With .NamedSlideShows
                    If .Item(1).Name <> "風景写真" Then Q1 = False
                    ' After the count of 6 matches, the show's SlideIDs entries are compared with
                    ' fixed slide IDs position by position, so both membership and order are
                    ' checked.
                    If .Item(1).Count <> 6 Then
                        Q1 = False
                    Else
                        ' 表紙ページがない！
                        If .Item(1).SlideIDs(0) <> 0 Then Q1 = False
                        If .Item(1).SlideIDs(1) <> 256 Then Q1 = False
                        If .Item(1).SlideIDs(2) <> 257 Then Q1 = False
                        If .Item(1).SlideIDs(3) <> 258 Then Q1 = False
                        If .Item(1).SlideIDs(4) <> 259 Then Q1 = False
                        If .Item(1).SlideIDs(5) <> 260 Then Q1 = False
                        If .Item(1).SlideIDs(6) <> 261 Then Q1 = False
                    End If
                End With
            End If
        End With

    End Function

    ' ----------------------------------------------------------------
    ' Q2-23:   スライドの大きさの設定について
    ' ----------------------------------------------------------------
    Private Function CheckQ223() As Boolean

        On Error Resume Next
        Q1 = True

        'スライドの向き：横、スライドの幅：680、高さ540、
        '  ノートの向き:縦

        With MyApp.ActivePresentation
            ' Orientations are compared exactly. Slide width and height go through
            ' ValueCheckWithError with 2 and 1 as third argument.
            If .PageSetup.SlideOrientation <> MsoOrientation.msoOrientationHorizontal Then Q1 = False
            If ValueCheckWithError(.PageSetup.SlideWidth, 680.375, 2) = False Then Q1 = False
            If ValueCheckWithError(.PageSetup.SlideHeight, 540, 1) = False Then Q1 = False
            If .PageSetup.NotesOrientation <> MsoOrientation.msoOrientationVertical Then Q1 = False

            ' 資料を印刷するときの用紙が横　横サイズは540近辺
            If ValueCheckWithError(.HandoutMaster.Width, 540, 30) = False Then Q1 = False
        End With

        Exit Function
    End Function

    ' ----------------------------------------------------------------
    ' Q2-24:   プレゼンテーションをエクスポートについて
    ' ----------------------------------------------------------------
    Private Function CheckQ224() As Boolean
        On Error Resume Next
        Q1 = True

        ' The active name is lowercased before the search, so P02 also matches. The exported file
        ' is looked up under its exact name in the Documents folder.
        Dim fn As String = "パワー宅配サービス.pptx"
        Dim path As String = GetFolderPath(FolderType.Document) & "\" & fn
        ' ファイルが存在するか
        If MyApp.ActivePresentation.Name.ToLower.IndexOf("p02") < 0 Then Q1 = False
        If FileExist(path) = False Then
            Q1 = False
        Else
            Dim sz As Integer
            sz = Get_File_Size(path)
            ' The file size goes to ValueCheckWithError with 510 * 1024 = 522240 bytes as the
            ' expected value and 20 * 1024 = 20480 as third argument. It is read only when the
            ' file exists.
            If ValueCheckWithError(sz, 510 * 1024, 20 * 1024) = False Then Q1 = False
        End If
        Exit Function
    End Function

    ' ----------------------------------------------------------------
    ' Q2-25:   箇条書き文字列の書式設定について
    ' ----------------------------------------------------------------
    Private Function CheckQ225() As Boolean
        On Error Resume Next
        Q1 = True

        Dim sp As Short
        Dim sh As Integer
        sh = 1
        ' Looks in shapes 1 and 2 of slide 7 for the text box containing the expected word. If
        ' neither contains it, the loop ends with sh = 3, and every later read uses shape 3.
        Do While sh <= 2
            If MyApp.ActivePresentation.Slides(7).Shapes(sh).TextFrame.TextRange.Text.IndexOf("七五三") >= 0 Then Exit Do
            sh += 1
        Loop

        ' Paragraphs 1 to 6 must each show a numbered bullet in the Arabic-number-with-period
        ' style, and a single paragraph that differs clears Q1.
        For sp = 1 To 6
            With MyApp.ActivePresentation.Slides(7).Shapes(sh).TextFrame2.TextRange.Paragraphs(sp).ParagraphFormat.Bullet
                If .Visible <> MsoTriState.msoTrue Then Q1 = False
                ' 段落番号
                If .Type <> MsoBulletType.msoBulletNumbered Then Q1 = False
                ' 「1. 2. 3.」の形式
                If .Style <> MsoNumberedBulletStyle.msoBulletArabicPeriod Then Q1 = False
            End With
        Next
        ' 7行目の文字列はナシ
        With MyApp.ActivePresentation.Slides(7).Shapes(sh).TextFrame2.TextRange.Paragraphs(7).ParagraphFormat.Bullet
            ' The bullet of paragraph 7 must be hidden.
            If .Visible <> MsoTriState.msoFalse Then Q1 = False
        End With

    End Function

    ' ----------------------------------------------------------------
    ' Q2-26:   新しい ウィンドウを開くことについて
    ' ----------------------------------------------------------------
    Private Function CheckQ226() As Boolean
        On Error Resume Next
        Q1 = True

        ' ダミーップレゼンテーションorノーマルのインデックス
        Dim iDummy As Short = 1
        ' Presentation 1 is examined by default. When a second presentation is open and its
        ' lowercased name contains p02, that one is examined instead. For example, with a second
        ' presentation named P02.pptx, iDummy becomes 2.
        If MyApp.Presentations.Count > 1 Then
            If MyApp.Presentations(2).Name.ToLower.IndexOf("p02") >= 0 Then
                iDummy = 2
            End If
        End If

        ' The chosen presentation needs eight slides with the given IDs at positions 6 and 8.
        ' Position 8 is checked only when position 6 matches.
        If MyApp.Presentations(iDummy).Slides.Count <> 8 Then
            Q1 = False
        Else
            If MyApp.Presentations(iDummy).Slides(6).SlideID <> 269 Then
                Q1 = False
            ElseIf MyApp.Presentations(iDummy).Slides(8).SlideID <> 267 Then
                Q1 = False
            End If
            If MyApp.Presentations(iDummy).Slides(7).Shapes(1).TextFrame.TextRange.Text <> "BP音楽教室の特長" Then Q1 = False
            ' Slide 7 must use a master whose name differs from slide 6's, and slide 6 must use
            ' the master named SlideMaster.
            If MyApp.Presentations(iDummy).Slides(7).Master.Name = MyApp.Presentations(iDummy).Slides(6).Master.Name Then Q1 = False
            If MyApp.Presentations(iDummy).Slides(6).Master.Name <> "SlideMaster" Then Q1 = False
        End If
    End Function

    ' ----------------------------------------------------------------
    ' Q2-27:   スライドの操作-非表示について
    ' ----------------------------------------------------------------
    Private Function CheckQ227() As Boolean
        On Error Resume Next
        Q1 = True

        WindowsMinimize()

        ' The same reduction as in CheckQ207: deleting from the highest index keeps each index on
        ' its intended slide and leaves original slide 3 first. The open presentation is then
        ' changed and saved under the temporary name.
        MyApp.ActivePresentation.Slides(6).Delete()
        MyApp.ActivePresentation.Slides(5).Delete()
        MyApp.ActivePresentation.Slides(4).Delete()
        MyApp.ActivePresentation.Slides(2).Delete()
        MyApp.ActivePresentation.Slides(1).Delete()

        Dim fnXml As String = GetXMLTempFileName()
        MyApp.ActivePresentation.SaveAs(fnXml, PpSaveAsFileType.ppSaveAsDefault)
        Dim s As String = ReadLineTextFileKeyword(fnXml, "Chart")

        ' The chart text must contain data points 0 and 1 with values 0.22 and 0.54 as exact XML
        ' fragments, so a value stored with more digits fails.
        If s.IndexOf("<c:pt idx=""0""><c:v>0.22</c:v>") < 0 Then Q1 = False
        If s.IndexOf("<c:pt idx=""1""><c:v>0.54</c:v>") < 0 Then Q1 = False

    End Function

    ' ----------------------------------------------------------------
    ' Q2-28:   書式のコピー/貼り付けについて
    ' ----------------------------------------------------------------
    Private Function CheckQ228() As Boolean
        On Error Resume Next
        Q1 = True

        ' スタイル：24番目
        With MyApp.ActivePresentation.Slides(2).Shapes(2)
            ' Compares the shape style of slide 2's second shape with the 24th preset.
            If .ShapeStyle <> Microsoft.Office.Core.MsoShapeStyleIndex.msoShapeStylePreset24 Then Q1 = False
        End With
    End Function

    ' ----------------------------------------------------------------
    ' Q2-29:   段組みについて
    ' ----------------------------------------------------------------
    Private Function CheckQ229() As Boolean
        On Error Resume Next
        Q1 = True

        Dim sp As Short
        ' Paragraphs 2 to 4 of the first shape on slide 5 are read through TextFrame2 and passed
        ' to ValueCheckWithError with 4.5 and 0.6. Paragraph 4 is also inside this loop, so it
        ' must pass this check and the separate one below with 4.0 and 0.1.
        For sp = 2 To 4
            With MyApp.ActivePresentation.Slides(5).Shapes(1)
                ' レベルの下げる、中程の3段は、インデント設定が4.5であればいいので、
                ' ３段の時はスペース0.1を緩和する必要あり
                If ValueCheckWithError(.TextFrame2.TextRange.Paragraphs(sp).ParagraphFormat.IndentLevel, 4.5, 0.6) = False Then Q1 = False
            End With
        Next
        ' 4段目、つまり括弧付き数字の書式設定チェック
        With MyApp.ActivePresentation.Slides(5).Shapes(1)
            ' 緩和が必要　誤差0.1
            If ValueCheckWithError(.TextFrame2.TextRange.Paragraphs(4).ParagraphFormat.IndentLevel, 4.0, 0.1) = False Then Q1 = False
        End With
        ' 1行目（デフォルト設定）チェック
        With MyApp.ActivePresentation.Slides(5).Shapes(1)
            ' Paragraph 1 must stay at indent level exactly 1.
            If .TextFrame2.TextRange.Paragraphs(1).ParagraphFormat.IndentLevel <> 1 Then Q1 = False
        End With
    End Function

    ' ----------------------------------------------------------------
    ' Q2-30:   ファイルのプロパティについて
    ' ----------------------------------------------------------------
    Private Function CheckQ230() As Boolean
        ' Three built-in document properties are read by name, and each Value is compared with a
        ' fixed string. A property that cannot be read does not stop the remaining comparisons.
        On Error Resume Next
        Q1 = True

        ' 件名:かぶと
        If MyApp.ActivePresentation.BuiltInDocumentProperties("Subject").Value <> "かぶと" Then Q1 = False
        ' 会社:折り紙同好会
        If MyApp.ActivePresentation.BuiltInDocumentProperties("Company").Value <> "折り紙同好会" Then Q1 = False
        ' タイトル:簡単折り紙
        If MyApp.ActivePresentation.BuiltInDocumentProperties("Title").Value <> "簡単折り紙" Then Q1 = False

    End Function

    ' ----------------------------------------------------------------
    ' Q2-31:   効果の再生について
    ' ----------------------------------------------------------------
    Private Function CheckQ231() As Boolean
        On Error Resume Next
        Q1 = True

        ' スライド3
        With MyApp.ActivePresentation.Slides(3)
            ' On slides 2, 3 and 4, the main animation sequence must hold exactly one effect of
            ' the faded swivel type. For slides 3 and 4, the effect's display name must begin with
            ' the given text: IndexOf must return 0, so the same text appearing later in the name
            ' still fails.
            If .TimeLine.MainSequence.Count <> 1 Then Q1 = False
            If .TimeLine.MainSequence.Item(1).EffectType <> Microsoft.Office.Interop.PowerPoint.MsoAnimEffect.msoAnimEffectFadedSwivel Then Q1 = False
            If .TimeLine.MainSequence.Item(1).DisplayName.IndexOf("草枕") <> 0 Then Q1 = False
        End With
        ' スライド4
        With MyApp.ActivePresentation.Slides(4)
            If .TimeLine.MainSequence.Count <> 1 Then Q1 = False
            If .TimeLine.MainSequence.Item(1).EffectType <> Microsoft.Office.Interop.PowerPoint.MsoAnimEffect.msoAnimEffectFadedSwivel Then Q1 = False
            If .TimeLine.MainSequence.Item(1).DisplayName.IndexOf("雁") <> 0 Then Q1 = False
        End With
        'スライド2
        With MyApp.ActivePresentation.Slides(2)
            If .TimeLine.MainSequence.Count <> 1 Then Q1 = False
            If .TimeLine.MainSequence.Item(1).EffectType <> Microsoft.Office.Interop.PowerPoint.MsoAnimEffect.msoAnimEffectFadedSwivel Then Q1 = False
        End With

    End Function

    ' ----------------------------------------------------------------
    ' Q2-32:   グラフの凡例の表示について
    ' ----------------------------------------------------------------
    Private Function CheckQ232() As Boolean
        On Error Resume Next
        Q1 = True

        'グラフタイトルなし、グラフのレイアウトなし
        With MyApp.ActivePresentation.Slides(5)
            ' The chart in the second shape of slide 5 must have no title but a legend. The slide
            ' must hold exactly two shapes, and the chart must contain exactly one shape of its
            ' own.
            If .Shapes(2).Chart.HasTitle = True Then Q1 = False
            If .Shapes.Count <> 2 Then Q1 = False
            If .Shapes(2).Chart.HasLegend <> True Then Q1 = False

            If .Shapes(2).Chart.Shapes.Count <> 1 Then Q1 = False
        End With

    End Function

    ' ----------------------------------------------------------------
    ' Q2-33:   スライドの操作 - セクションについて
    ' ----------------------------------------------------------------
    Private Function CheckQ233() As Boolean
        On Error Resume Next
        Q1 = True

        ' Runs as a chain: section count first, then 7 slides in section 1 and 2 in section 2,
        ' then the name of section 2. Later properties are read only after the earlier ones match.
        If MyApp.ActivePresentation.SectionProperties.Count <> 2 Then
            Q1 = False
        ElseIf MyApp.ActivePresentation.SectionProperties.SlidesCount(1) <> 7 Then
            Q1 = False
        ElseIf MyApp.ActivePresentation.SectionProperties.SlidesCount(2) <> 2 Then
            Q1 = False
        ElseIf MyApp.ActivePresentation.SectionProperties.Name(2) <> "カメラマン紹介" Then
            Q1 = False
        End If
    End Function

    ' ----------------------------------------------------------------
    ' Q2-34:   SmartArt を作成することについて
    ' ----------------------------------------------------------------
    Private Function CheckQ234() As Boolean
        On Error Resume Next
        Q1 = True

        With MyApp.ActivePresentation.Slides(2)
            ' Slide 2 must hold exactly two shapes, and the second must contain SmartArt before
            ' its layout, style and text are read.
            If .Shapes.Count <> 2 Then
                Q1 = False
            ElseIf .Shapes(2).HasSmartArt <> MsoTriState.msoTrue Then
                Q1 = False
            Else
                With .Shapes(2).SmartArt
                    If .Layout.Name <> "基本ステップ" Then Q1 = False
                    ' The quick style category is compared exactly with the literal string.
                    If .QuickStyle.Category <> "simple" Then Q1 = False
                End With
                With .Shapes(2)
                    ' The SmartArt is also read as a group of seven items, and odd items 1, 3, 5
                    ' and 7 must hold the four step captions.
                    If .GroupItems.Count <> 7 Then Q1 = False
                    If .GroupItems(1).TextFrame.TextRange.Text <> "ご挨拶" Then Q1 = False
                    If .GroupItems(3).TextFrame.TextRange.Text <> "スライド" Then Q1 = False
                    If .GroupItems(5).TextFrame.TextRange.Text <> "デモ" Then Q1 = False
                    If .GroupItems(7).TextFrame.TextRange.Text <> "質疑応答" Then Q1 = False
                    ' 一つ目のグループの傾斜なし
                    If .GroupItems(1).TextFrame.TextRange.Font.Emboss <> MsoTriState.msoFalse Then Q1 = False
                    ' 一つ目のグループの色テキスト2
                    If .GroupItems(1).TextFrame.TextRange.Font.Color.Type <> MsoColorType.msoColorTypeScheme Then Q1 = False
                End With
            End If
        End With

    End Function

    ' ----------------------------------------------------------------
    ' Q2-35:   同じサイズへの変更について
    ' ----------------------------------------------------------------
    Private Function CheckQ235() As Boolean

        On Error Resume Next
        Q1 = True
        ' Only when the width test passes does the check delete slides 7 down to 2. That leaves
        ' original slide 1 first, plus any slides that were beyond 7.
        If ValueCheckWithError(MyApp.ActivePresentation.Slides(1).Shapes(2).Width, 368.5, 10) = False Then
            Q1 = False
        Else
            MyApp.ActivePresentation.Slides(7).Delete()
            MyApp.ActivePresentation.Slides(6).Delete()
            MyApp.ActivePresentation.Slides(5).Delete()
            MyApp.ActivePresentation.Slides(4).Delete()
            MyApp.ActivePresentation.Slides(3).Delete()
            MyApp.ActivePresentation.Slides(2).Delete()

            ' 上書き保存を実行
            Dim fn As String = GetFolderPath(FolderType.Document) & "\" & QuestionFileName
            ' Save overwrites the file the presentation was opened from, so the reduced
            ' presentation replaces it on disk.
            MyApp.ActivePresentation.Save()

            ' The size is read from the file named by QuestionFileName in the Documents folder and
            ' passed to ValueCheckWithError with 231633 and 50000.
            Dim sz As Integer = Get_File_Size(fn)
            If ValueCheckWithError(sz, 231633, 50000) = False Then
                Q1 = False
            End If

            If Q1 = True Then
                Dim fnXml As String = GetXMLTempFileName()

                MyApp.ActivePresentation.SaveAs(fnXml, PpSaveAsFileType.ppSaveAsDefault)
                Dim s As String = ReadLineTextFileKeyword(fnXml, "Image")
            End If
        End If
    End Function

    ' ----------------------------------------------------------------
    ' Q2-36:   サイズの設定、配置、目盛り線について
    ' ----------------------------------------------------------------
    Private Function CheckQ236() As Boolean
        On Error Resume Next
        Q1 = True

        With MyApp.ActivePresentation.Slides(2)
            ' The tops of shapes 2 and 3 are compared with each other as well as with fixed
            ' values, so the two must sit on one line. All positions are in points.
            If ValueCheckWithError(.Shapes(2).Top, .Shapes(3).Top, 2) = False Then Q1 = False
            If ValueCheckWithError(.Shapes(2).Top, 292, 10) = False Then Q1 = False
            If ValueCheckWithError(.Shapes(1).Top, 173, 5) = False Then Q1 = False
            If ValueCheckWithError(.Shapes(4).Top, 18, 5) = False Then Q1 = False
            If ValueCheckWithError(.Shapes(2).Left, 28, 5) = False Then Q1 = False
            If ValueCheckWithError(.Shapes(3).Left, 428, 10) = False Then Q1 = False
        End With

    End Function

    ' ----------------------------------------------------------------
    ' Q2-37:   スライド ショーを行うことについて
    ' ----------------------------------------------------------------
    Private Function CheckQ237() As Boolean
        On Error Resume Next
        Q1 = True

        ' The show type must be the presenter (speaker) type, and the save-and-search step runs
        ' only when this passes.
        If MyApp.ActivePresentation.SlideShowSettings.ShowType <> PpSlideShowType.ppShowTypeSpeaker Then Q1 = False

        If Q1 = True Then
            WindowsMinimize()

            Dim fnXML As String = PPTControl.GetXMLTempFileName
            ' The presentation is saved under a temporary name. The line containing laser must
            ' then include the laser pointer colour element with the sRGB value in the literal.
            MyApp.ActivePresentation.SaveAs(fnXML, PpSaveAsFileType.ppSaveAsDefault)
            Dim s As String = ReadLineTextFileKeyword(fnXML, "laser")

            If s.IndexOf("<a:srgbClr val=""00FF00""/></p14:laserClr>") < 0 Then Q1 = False
        End If
    End Function

    ' ----------------------------------------------------------------
    ' Q2-38:   オブジェクトの選択ウィンドウについて
    ' ----------------------------------------------------------------
    Private Function CheckQ238() As Boolean
        On Error Resume Next
        Q1 = True

        ' 新しいスライド作成で、
        Dim sText() As String = {"", "果物2", "果物1", "果物3", "果物4"}
        ' Exactly five slides are required. The AlternativeText of slide i's first shape is
        ' compared with sText(i - 1), so the array order gives the expected name for each slide.
        If MyApp.ActivePresentation.Slides.Count <> 5 Then
            Q1 = False
        Else
            For i As Integer = 1 To MyApp.ActivePresentation.Slides.Count
                If MyApp.ActivePresentation.Slides(i).Shapes(1).AlternativeText <> sText(i - 1) Then Q1 = False
            Next
        End If
    End Function

    ' ----------------------------------------------------------------
    ' Q2-39:   表内の文字列の配置について
    ' ----------------------------------------------------------------
    Private Function CheckQ239() As Boolean
        On Error Resume Next
        Q1 = True

        Dim row As Integer
        Dim cell As Integer
        ' Covers rows 1 to 6 and columns 1 to 2 of the table in the third shape of slide 2. Row 1
        ' needs top anchoring with centred paragraphs. Rows 2 to 6 need middle anchoring with
        ' left-aligned paragraphs. Every cell needs HorizontalAnchor set to none.
        For row = 1 To 6
            For cell = 1 To 2
                If row = 1 Then
                    ' ヘッダー行
                    With MyApp.ActivePresentation.Slides(2).Shapes(3)
                        If .Table.Rows.Item(row).Cells.Item(cell).Shape.TextFrame.VerticalAnchor <> Microsoft.Office.Core.MsoVerticalAnchor.msoAnchorTop Then Q1 = False
                        ' Paragraph alignment is read through TextFrame2, while both anchors come
                        ' from TextFrame.
                        If .Table.Rows.Item(row).Cells.Item(cell).Shape.TextFrame2.TextRange.ParagraphFormat.Alignment <> MsoParagraphAlignment.msoAlignCenter Then Q1 = False
                        If .Table.Rows.Item(row).Cells.Item(cell).Shape.TextFrame.HorizontalAnchor <> MsoHorizontalAnchor.msoAnchorNone Then Q1 = False
                    End With
                Else
                    ' 本体
                    With MyApp.ActivePresentation.Slides(2).Shapes(3)
                        If .Table.Rows.Item(row).Cells.Item(cell).Shape.TextFrame.VerticalAnchor <> Microsoft.Office.Core.MsoVerticalAnchor.msoAnchorMiddle Then Q1 = False
                        If .Table.Rows.Item(row).Cells.Item(cell).Shape.TextFrame2.TextRange.ParagraphFormat.Alignment <> MsoParagraphAlignment.msoAlignLeft Then Q1 = False
                        If .Table.Rows.Item(row).Cells.Item(cell).Shape.TextFrame.HorizontalAnchor <> MsoHorizontalAnchor.msoAnchorNone Then Q1 = False
                    End With
                End If
            Next
        Next

    End Function

    ' ----------------------------------------------------------------
    ' Q2-40:   Word 文書の挿入について
    ' ----------------------------------------------------------------
    Private Function CheckQ240() As Boolean
        On Error Resume Next
        Q1 = True

        ' 最小5Kb、標準値5Kb
        Dim fn As String = "日経電気新製品発表会.rtf"
        ' The RTF file is expected in the Documents folder under the literal name, and its size
        ' and contents are read only when it exists.
        Dim path As String = GetFolderPath(FolderType.Document) & "\" & fn
        ' ファイルが存在するか
        If FileExist(path) = False Then
            Q1 = False
        Else
            Dim sz As Integer
            sz = Get_File_Size(path)
            ' The file size is passed to ValueCheckWithError with 5028 bytes and 1024.
            If ValueCheckWithError(sz, 5028, 1024) = False Then Q1 = False

            Dim s As String
            ' {\pard\plain\ltrpar}
            s = ReadLineTextFileKeyword(path, "\pard\plain\ltrpar")
            ' The line found by the paragraph keyword must contain the RTF \' escape sequence as
            ' literal text; the escapes are compared as written, not decoded.
            If s.IndexOf("\'90V\'90\'bb\'95i\'94\'ad\'95\'5c\'89\'ef}") < 0 Then Q1 = False

            ' \'82\'ed\'82\'a9\'82\'e8\'82\'} {\b\dbch\af2\loch\f1\fs56\cf4
            s = ReadLineTextFileKeyword(path, "{\b\dbch\af2\loch\f1\fs56\cf4")
            ' A second line, found by the formatting-group keyword, must contain the second escape
            ' fragment, again compared as literal text.
            If s.IndexOf("\'82\'ed\'82\'a9\'82\'e8\'82\'") < 0 Then Q1 = False
        End If
    End Function

End Module
