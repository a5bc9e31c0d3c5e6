''' <summary>
''' Fills row 2 of the shared ShikenInfo table with forty presentation exercises, walking the column
''' index j upward from 0 so that each block of assignments lands in the next slot. Every entry gets
''' a practice file name, a common lead-in prompt, a sub-question count of one and a single
''' QuestionInfo(0) record holding the task text, a skill category, rank, task count and point
''' value. Some entries also carry BeforeQuestion and AfterQuestion codes with BeforeParaN and
''' AfterParaN values, which are paths built from SourceDir or GetFolderPath, bare file names, or
''' message text. There is no branching; the only ordering that matters is the j increment before
''' each block and, within a block, setting a field before another field copies it. Anything that
''' reads ShikenInfo(2, …) sees these values only after SetQuestion3 has run.
''' </summary>
Module Question3
    ''' <summary>
    ''' Has no parameters or return value and works only by writing into ShikenInfo, reading
    ''' SourceDir and calling GetFolderPath along the way. Calling it again rewrites the same forty
    ''' slots with the same literals, but the folder paths are rebuilt from whatever GetFolderPath
    ''' returns at that moment. ShikenInfo must already have room for row 2 and columns 0 to 39, and
    ''' each entry's QuestionInfo must already hold element 0, or the first assignment to that slot
    ''' fails at run time.
    ''' </summary>
    Public Sub SetQuestion3()



        '========================================================================================
        'スライドの設定
        '========================================================================================

        Dim i As Short

        ' Column index of the current exercise. It is Short, and the last block leaves it at 39,
        ' well inside that type's range.
        Dim j As Short

        ' Row index shared by every entry in this routine. Changing this single value moves all
        ' forty exercises to another row of ShikenInfo, so it has to stay in step with whatever
        ' reads row 2.
        i = 2

        ' Starting at 0 puts p03-01 in column 0, so throughout this routine the file p03-NN ends
        ' up in column NN−1; for example, p03-22 lands at j = 21.
        j = 0


        ' First exercise block. Every later block repeats the same shape: QuestionFile and
        ' Question on the entry itself, then SetsumonCount, then the fields of QuestionInfo(0).
        ShikenInfo(i, j).QuestionFile = "p03-01.pptx"
        ' The same lead-in prompt is assigned to every entry, so the task-specific wording lives
        ' only in QuestionInfo(0).Question.
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ' Stays at 1 because only QuestionInfo(0) is filled. A second sub-question would mean
        ' raising this count and filling QuestionInfo(1) as well, keeping the two in step.
        ShikenInfo(i, j).SetsumonCount = 1
        ' Each task text starts with a full-width space and a bullet, and the continuation lines
        ' of the longer texts further down start with two full-width spaces, so multi-line texts
        ' stay aligned under the bullet.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・タイトルスライドの背景に「テクスチャ」の「青い画用紙」を設定します。"
        ' Every block sets both keywords to Nothing and both context IDs to 0, so no entry in this
        ' row carries keyword or context data.
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ' Skill is stored as a string, not a number. Across this routine it takes values from "1"
        ' to "8", while Rank is "A", SyouTask is 1 and Point1 is 1 in every block.
        ShikenInfo(i, j).QuestionInfo(0).Skill = "2"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        ' The increment must come before each new block. Dropping it would write the next exercise
        ' over the previous one in the same column, and the later entries would each shift down
        ' one slot.
        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-02.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' Both the animation and its reversed path are asked for in one sub-question, so the
        ' single Point1 of 1 covers the whole instruction.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライド8のタイトル「オープン予定」に「軌跡効果」のアニメーション「カーブS型（1）」を適用します。さらに逆方向の軌跡になるよう設定します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "5"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-03.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' Two operations, background removal and a sharpness change, are again packed into one
        ' QuestionInfo(0) record rather than split across SetsumonCount entries.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・タイトルスライドの画像（花の写真）の背景を削除し、シャープネスを50％に修整します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "3"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-04.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライドの最後に［ドキュメント］フォルダーに保存されているプレゼンテーション「BP大学就職活動説明会」の「業種別就職状況」のスライドを挿入します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "2"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1
        ' First block with setup and follow-up codes. Each of the four entries in this routine
        ' that use code 101 pairs a source made from SourceDir plus a file name with a target path
        ' under a user folder.
        ShikenInfo(i, j).QuestionInfo(0).BeforeQuestion = 101
        ' SourceDir is concatenated with no separator, so it has to end with one already;
        ' otherwise the file name would be glued onto the last folder name. BeforePara2 below, by
        ' contrast, inserts "\" explicitly after GetFolderPath.
        ShikenInfo(i, j).QuestionInfo(0).BeforePara1 = SourceDir & "BP大学就職活動説明会.pptx"
        ShikenInfo(i, j).QuestionInfo(0).BeforePara2 = GetFolderPath(FolderType.Document) & "\" & "BP大学就職活動説明会.pptx"
        ShikenInfo(i, j).QuestionInfo(0).AfterQuestion = 115
        ' This copies the string already stored in BeforePara2, so it has to come after that
        ' assignment. Moving it earlier would pick up whatever BeforePara2 held before, which
        ' leaves AfterQuestion 115 with a path that no longer matches the setup.
        ShikenInfo(i, j).QuestionInfo(0).AfterPara1 = ShikenInfo(i, j).QuestionInfo(0).BeforePara2

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-05.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' This entry and most of those that follow have no BeforeQuestion or AfterQuestion lines,
        ' so those fields keep whatever values they held before this routine ran.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライドのサイズを「B5（JIS）182×257mm」に変更します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "2"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-06.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・タイトルスライドのタイトルに「リニューアルオープンのお知らせ」と入力し、「塗りつぶし－白、輪郭（グラデーション）－アクセント1」のワードアートのスタイルのクイックスタイルを適用します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "3"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-07.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' The task text says the change applies to every slide, but this is still stored as one
        ' sub-question with one point.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・すべてのスライドの画面切り替え効果を「プッシュ」にし、右から表示されるように設定を変更します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "5"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-08.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライド3の上側にある緑色のテキストボックスの形を「円形吹き出し」に変更します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "2"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1


        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-09.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' Three settings, line color, marker fill and marker size, are graded as a single
        ' sub-question here.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライド3の折れ線グラフの最高気温の線の色を標準の色の「オレンジ」、マーカーの塗りつぶしの色を標準の色の「赤」にし、サイズを「11」にします。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "4"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ' This is the slot at j = 9, between p03-09 and p03-11, and it names a different practice
        ' file from the p03-NN pattern the other entries follow.
        ShikenInfo(i, j).QuestionFile = "プレゼンテーション1.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' The five images in the task text correspond one for one to BeforePara2 through
        ' BeforePara6 below, and the subfolder name matches the one used in BeforePara1 and
        ' AfterPara1.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・［ピクチャ］フォルダーの中の［果物の画像001］フォルダーに保存されている「果物1」～「果物5」をフォトアルバムにします。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "2"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        ' Code 107 here receives a subfolder fragment plus five bare file names, using six
        ' BeforePara fields; other entries use 107 with far fewer parameters.
        ShikenInfo(i, j).QuestionInfo(0).BeforeQuestion = 107

        ' This value starts with a backslash, while the file names that follow are bare.
        ' AfterPara1 instead builds the same subfolder name with an explicit "\" after
        ' GetFolderPath(39).
        ShikenInfo(i, j).QuestionInfo(0).BeforePara1 = "\果物の画像001"

        ShikenInfo(i, j).QuestionInfo(0).BeforePara2 = "果物1.jpg"

        ShikenInfo(i, j).QuestionInfo(0).BeforePara3 = "果物2.jpg"

        ShikenInfo(i, j).QuestionInfo(0).BeforePara4 = "果物3.jpg"

        ShikenInfo(i, j).QuestionInfo(0).BeforePara5 = "果物4.jpg"

        ShikenInfo(i, j).QuestionInfo(0).BeforePara6 = "果物5.jpg"

        ' The follow-up step gets only the full subfolder path, GetFolderPath(39) plus "\" plus
        ' the folder name, not the individual image names.
        ShikenInfo(i, j).QuestionInfo(0).AfterQuestion = 110
        ShikenInfo(i, j).QuestionInfo(0).AfterPara1 = GetFolderPath(39) & "\" & "果物の画像001"

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-11.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' The task text mentions a video under the base name 湖001, which matches the target name
        ' in BeforePara2 rather than the source name 湖.wmv.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライド5に［ピクチャ］フォルダーに保存されているビデオファイル「湖001」を挿入し、スライドショー実行時にビデオが自動的に再生されるように設定します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "3"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1
        ' Same 101 pattern as the entry for p03-04, but the source and target file names differ
        ' (湖.wmv versus 湖001.wmv), and the target sits under GetFolderPath(39) instead of the
        ' Documents folder.
        ShikenInfo(i, j).QuestionInfo(0).BeforeQuestion = 101
        ShikenInfo(i, j).QuestionInfo(0).BeforePara1 = SourceDir & "湖.wmv"
        ShikenInfo(i, j).QuestionInfo(0).BeforePara2 = GetFolderPath(39) & "\" & "湖001.wmv"
        ' Code 107 appears here as the follow-up code with a single full path. In the entry at j =
        ' 9 the same code is the setup code with a folder fragment and file names.
        ShikenInfo(i, j).QuestionInfo(0).AfterQuestion = 107
        ' Copied from BeforePara2 after it is set, so the follow-up step receives exactly the path
        ' the setup step wrote to; changing the target name in BeforePara2 changes both.
        ShikenInfo(i, j).QuestionInfo(0).AfterPara1 = ShikenInfo(i, j).QuestionInfo(0).BeforePara2

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-12.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライド2のタイトル「リニューアルのポイント」に設定されているアニメーション効果に「チャイム」の音を追加します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "5"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-13.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' The 10-second interval lives only in the task text; no parameter in this entry carries
        ' the number.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライドショー実行時にクリックしない場合は、すべてのスライドが10秒ごとに自動的に切り替わるように設定を変更します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "5"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-14.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' Two sentences are joined with vbCrLf, so the text shows as two lines, and the second
        ' starts with two full-width spaces to sit under the first.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・［ドキュメント］フォルダーに保存されているプレゼンテーション「南国の果物」を開き、左右に並べて表示します（左右の表示位置は問いません）。" & vbCrLf & "　　続いてプレゼンテーション「南国の果物」のスライド2をプレゼンテーション「p03-14」のスライドの最後にコピーします。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "1"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1
        ' Same 101 setup shape as p03-04, but the follow-up code is 114 instead of 115; the file
        ' named here is also referenced in the task text by its base name.
        ShikenInfo(i, j).QuestionInfo(0).BeforeQuestion = 101
        ShikenInfo(i, j).QuestionInfo(0).BeforePara1 = SourceDir & "南国の果物.pptx"
        ShikenInfo(i, j).QuestionInfo(0).BeforePara2 = GetFolderPath(FolderType.Document) & "\" & "南国の果物.pptx"
        ShikenInfo(i, j).QuestionInfo(0).AfterQuestion = 114
        ShikenInfo(i, j).QuestionInfo(0).AfterPara1 = ShikenInfo(i, j).QuestionInfo(0).BeforePara2

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-15.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライド4の表の「日本」の下のセルに、［ピクチャ］フォルダーに保存されている画像「日本の国旗001」を追加します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "4"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1
        ' Code 107 serves as both the setup and the follow-up code in this entry. The setup step
        ' gets the image name in BeforePara2 alone, and the follow-up step gets the full path
        ' under GetFolderPath(39).
        ShikenInfo(i, j).QuestionInfo(0).BeforeQuestion = 107
        ShikenInfo(i, j).QuestionInfo(0).BeforePara1 = ""
        ShikenInfo(i, j).QuestionInfo(0).BeforePara2 = "日本の国旗001.jpg"
        ShikenInfo(i, j).QuestionInfo(0).AfterQuestion = 107
        ShikenInfo(i, j).QuestionInfo(0).AfterPara1 = GetFolderPath(39) & "\" & "日本の国旗001.jpg"

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-16.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' The three box texts are fixed literals in the task string, and their order in the text
        ' follows the top, second and third shapes named there.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライド2に「手順」の「段違いステップ」のSmartArtを作成します。一番上の図形に「自分で更新できない」、2番目に「更新頻度が少なくなる」、3番目に「アクセス数が増えない」と入力します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "3"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-17.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・クイックアクセスツールバーをリボンの下に表示します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "1"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1
        ' This code pair comes with no BeforePara or AfterPara values at all; the same holds for
        ' the pairs 170/178 and 133/151 further down.
        ShikenInfo(i, j).QuestionInfo(0).BeforeQuestion = 171
        ShikenInfo(i, j).QuestionInfo(0).AfterQuestion = 179

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-18.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・タイトルスライドのタイトルのフォントサイズを「52」、タイトルのプレースホルダーの塗りつぶしの色をテーマの色の「緑、アクセント6」にします。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "2"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-19.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライド3のクリップアートの色を「ゴールド、アクセント1（淡）」に変更します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "3"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-20.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・タイトルスライドの図形「ぱそこん生活」をオブジェクト間で上下中央揃えにし、左右に整列します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "3"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-21.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライド5のグラフの基になっているデータを表示し、中国のGDPを「498」に変更します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "4"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-22.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' The target file name here appears again, as a file-name pattern, in the AfterPara values
        ' at the end of this block.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・プレゼンテーションをPDFとして保存します。保存先は［ドキュメント］フォルダー、ファイル名は「第15期営業報告書」とします。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "7"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1
        ' BeforePara1 here holds a user-facing message rather than a path, so the meaning of each
        ' Para field depends on the code it goes with.
        ShikenInfo(i, j).QuestionInfo(0).BeforeQuestion = 129
        ShikenInfo(i, j).QuestionInfo(0).BeforePara1 = "この問題を解答するには、PDF形式の保存に対応したアドインプログラムが必要です。"
        ShikenInfo(i, j).QuestionInfo(0).AfterQuestion = 116
        ' The ".*" ending matches the base name with any extension, so the follow-up does not rely
        ' on one exact file type.
        ShikenInfo(i, j).QuestionInfo(0).AfterPara1 = GetFolderPath(FolderType.Document) & "\" & "第15期営業報告書.*"
        ' A second pattern with a space after 第15期 is also given, so either spelling of the saved
        ' name is covered. Both patterns look only in the Documents folder.
        ShikenInfo(i, j).QuestionInfo(0).AfterPara2 = GetFolderPath(FolderType.Document) & "\" & "第15期 営業報告書.*"

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-23.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' The slide range "5～8" and the show name exist only in the task text; no Para field
        ' carries them for this entry.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・タイトルスライドとスライド5～8を「各島の紹介」という名前の目的別スライドショーとして保存します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "8"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-24.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライド5のグラフのスタイルを「スタイル10」に変更します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "4"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-25.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' This print setting entry carries no setup or follow-up codes, like most entries that
        ' change only a document or view option.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライドがグレースケールで印刷される設定にします。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "7"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-26.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' One value is written "10cm" and the other "20 cm" in the task text; since this is
        ' display text only, no code in this routine parses it.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライド2のSmartArtのサイズを高さ「10cm」、幅「20 cm」に変更します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "3"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-27.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライド2の表内の文字列「中華人民共和国」の後ろに「各国の人口も記載すること」というコメントを挿入します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "6"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-28.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライド6の表の1列目の列幅を一番長い文字列に合わせて自動調整します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "4"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-29.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' The string runs onto the next source line using the & _ continuation, and vbCrLf in the
        ' middle makes it display as two lines.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライドショーを実行して、注釈のペン機能で、スライド5の地図の画像の一番下の島を囲み、箇条書きの「ハワイ島」の文字列と線でつなぎます。" & vbCrLf & _
         "　　インクの色は標準の色の「濃い青」にします。追加した注釈は保持します。※操作後、画面下部にタスクバーが表示された場合は、この問題文の部分をクリックしてください。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "8"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-30.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・タイトルスライドのタイトルを「南国の果物」に変更し、作成者のプレースホルダーを削除します。タイトルスライドのみテーマ「プッシュピン」を適用します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "2"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-31.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' The password is left to the user, and the follow-up pattern below checks only for a file
        ' name in Documents, not for any password value.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・プレゼンテーションに任意の読み取りパスワードを設定して保存します。保存先は［ドキュメント］フォルダー、ファイル名は「日経電気新製品発表会」とします（注意：指示された設定を除いて、既定の設定をそのまま使用します）。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing

        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "7"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1
        ' This entry has a follow-up code but no setup code, so BeforeQuestion and its Para fields
        ' keep whatever values they held before.
        ShikenInfo(i, j).QuestionInfo(0).AfterQuestion = 114
        ' With ".*", any extension after the given base name in the Documents folder matches.
        ShikenInfo(i, j).QuestionInfo(0).AfterPara1 = GetFolderPath(FolderType.Document) & "\" & "日経電気新製品発表会.*"

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-32.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' The five-minute interval is present only in the task text; the code pair below takes no
        ' parameters.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・5分ごとに自動回復用データが保存されるように設定を変更します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "1"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1
        ' Same parameterless before/after shape as the entry at p03-17, using a different code
        ' pair.
        ShikenInfo(i, j).QuestionInfo(0).BeforeQuestion = 170
        ShikenInfo(i, j).QuestionInfo(0).AfterQuestion = 178

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-33.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' The target folder named in the task text is the Pictures folder, while the follow-up
        ' patterns below cover two locations.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・タイトルスライドをPNGポータブルネットワークグラフィックス形式で保存します。保存先は［ピクチャ］フォルダー、ファイル名は「記念日PNG」とします。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "7"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1
        ' Code 108 is used here only as a follow-up, with two patterns; in the p03-38 entry it
        ' appears as a setup code with a bare file name.
        ShikenInfo(i, j).QuestionInfo(0).AfterQuestion = 108
        ' "記念日PNG*.*" also matches names with extra characters after 記念日PNG. The same pattern is
        ' given for two folders, GetFolderPath(39) and the Documents folder, so AfterQuestion 108
        ' receives two locations.
        ShikenInfo(i, j).QuestionInfo(0).AfterPara1 = GetFolderPath(39) & "\" & "記念日PNG*.*"
        ShikenInfo(i, j).QuestionInfo(0).AfterPara2 = GetFolderPath(FolderType.Document) & "\" & "記念日PNG*.*"

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-34.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライド3のテキストボックスの枠線の色をテーマの色の「青、アクセント4」、太さを「4.5pt」に変更します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "2"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-35.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライド5のグラフのタイトルと凡例を非表示にします。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "4"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-36.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・スライド3のアニメーションの設定を変更し、箇条書きの項目が右から個別に表示されるようにします。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "5"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-37.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' Fourth and last use of the 101 pattern: a source file from SourceDir is paired with its
        ' target in Documents, and the follow-up path is copied from BeforePara2.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・現在表示されているプレゼンテーションを、［ドキュメント］フォルダーに保存されているプレゼンテーション「オープンキャンパス2010」と比較します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "6"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1
        ShikenInfo(i, j).QuestionInfo(0).BeforeQuestion = 101
        ShikenInfo(i, j).QuestionInfo(0).BeforePara1 = SourceDir & "オープンキャンパス2010.pptx"
        ShikenInfo(i, j).QuestionInfo(0).BeforePara2 = GetFolderPath(FolderType.Document) & "\" & "オープンキャンパス2010.pptx"
        ShikenInfo(i, j).QuestionInfo(0).AfterQuestion = 114
        ' As with the other 101 entries, this copy has to follow the BeforePara2 assignment above
        ' it.
        ShikenInfo(i, j).QuestionInfo(0).AfterPara1 = ShikenInfo(i, j).QuestionInfo(0).BeforePara2

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-38.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' The folder name and the two options in the task text are the conditions the follow-up
        ' parameters below mirror only in part; the "don't open folder" option has no Para value.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・［ドキュメント］フォルダーにプレゼンテーションパックを作成します。プレゼンテーションパックをコピーするフォルダーの名前は「南国の紹介」とし、コピーの完了時にフォルダーを開かないようにします。また、プレゼンテーションからリンクされているすべてのファイルをパックに含めます。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "7"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1
        ' Code 108 is used as a setup code here, with a bare text-file name in BeforePara2; that
        ' same name returns as the last of the four follow-up paths.
        ShikenInfo(i, j).QuestionInfo(0).BeforeQuestion = 108
        ShikenInfo(i, j).QuestionInfo(0).BeforePara1 = ""
        ShikenInfo(i, j).QuestionInfo(0).BeforePara2 = "このスライドについて.txt"

        ' Code 180 takes four full paths, all under the Documents folder. AfterPara1 is the folder
        ' name from the instruction, and AfterPara2 is a second folder name without the の.
        ' AfterPara3 and AfterPara4 are a third folder name and the text file set in BeforePara2.
        ShikenInfo(i, j).QuestionInfo(0).AfterQuestion = 180
        ShikenInfo(i, j).QuestionInfo(0).AfterPara1 = GetFolderPath(FolderType.Document) & "\" & "南国の紹介"
        ShikenInfo(i, j).QuestionInfo(0).AfterPara2 = GetFolderPath(FolderType.Document) & "\" & "南国紹介"
        ShikenInfo(i, j).QuestionInfo(0).AfterPara3 = GetFolderPath(FolderType.Document) & "\" & "南国の果物"
        ShikenInfo(i, j).QuestionInfo(0).AfterPara4 = GetFolderPath(FolderType.Document) & "\" & "このスライドについて.txt"

        j = j + 1
        ShikenInfo(i, j).QuestionFile = "p03-39.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' The 1 cm spacing appears only in the task text; the code pair 133/151 carries no
        ' parameters.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・1cm間隔のグリッドを表示します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "1"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1
        ShikenInfo(i, j).QuestionInfo(0).BeforeQuestion = 133
        ' Like the other parameterless pairs, nothing beyond the two codes is set for this entry,
        ' so the Para fields keep their earlier values.
        ShikenInfo(i, j).QuestionInfo(0).AfterQuestion = 151

        j = j + 1
        ' Last block, written at j = 39. Any exercise added after it needs its own j = j + 1 first
        ' and a ShikenInfo column 40 to write into.
        ShikenInfo(i, j).QuestionFile = "p03-40.pptx"
        ShikenInfo(i, j).Question = "次の操作を実行してください。"

        ShikenInfo(i, j).SetsumonCount = 1
        ' Adding the zoom effect and moving it to the front of the order are combined into this
        ' one sub-question worth one point.
        ShikenInfo(i, j).QuestionInfo(0).Question = "　・タイトルスライドの「ぱ」の図形に、「開始効果」のアニメーション「ズーム」を追加します。さらにこのアニメーション効果が最初に実行されるようにアニメーションの順序を変更します。"
        ShikenInfo(i, j).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(i, j).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(i, j).QuestionInfo(0).ContextID2 = 0

        ShikenInfo(i, j).QuestionInfo(0).Skill = "5"
        ShikenInfo(i, j).QuestionInfo(0).Rank = "A"
        ShikenInfo(i, j).QuestionInfo(0).SyouTask = 1
        ShikenInfo(i, j).QuestionInfo(0).Point1 = 1
    End Sub
End Module
