''' <summary>
''' Loads forty task entries into row 0 of ShikenInfo through straight-line assignments, with the
''' local counter intQuestionNum picking the column for each block. Each block fills the entry's
''' file name, shared heading and SetsumonCount, then its single QuestionInfo(0) with instruction
''' text, Skill, Rank, SyouTask and Point1. A few blocks add BeforeQuestion or AfterQuestion codes
''' and BeforePara or AfterPara values, building paths from SourceDir and
''' GetFolderPath(FolderType.Document). Blocks touch only their own column and are linked only
''' through the counter, so block order fixes where each file lands; only the p01-06 block reads
''' back a field it has just written.
''' </summary>
Module Question1

    ''' <summary>
    ''' Fills the first row of ShikenInfo (first index 0) with forty tasks in columns 0 to 39, one
    ''' per practice file from p01-01.pptx to p01-40.pptx. The column is the file number minus one,
    ''' so p01-06.pptx sits at ShikenInfo(0, 5).
    ''' </summary>
    Public Sub SetQuestion1()

        ' This stays 0 for the whole method. The "01" in each file name is this set, while the
        ' array index is zero-based.
        Dim intMonth As Short = 0
        ' This is advanced after each task and never reset. It reaches only 39, well within the
        ' range of Short.
        Dim intQuestionNum As Short = 0

        ' QuestionFile holds only the file name. The folder the file is opened from is not part of
        ' this value.
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-01.pptx"
        ' Every task in this set uses the same heading text. The specific instruction goes in
        ' QuestionInfo(0).Question.
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ' SetsumonCount is 1 on every task here, and only QuestionInfo(0) is filled. Raising the
        ' count means filling QuestionInfo(1) onward as well.
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' Each instruction starts with a full-width space and "・". Continuation lines further down
        ' start with two full-width spaces, so they line up under the bullet text.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド3のグラフタイトル「よく使用する辞書は？」の背景に、方向が「下方向」の塗りつぶし（グラデーション）を適用します。"
        ' Keyword1 and Keyword2 are Nothing, and ContextID1 and ContextID2 are 0, on every task in
        ' this set.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ' Each block assigns these four fields explicitly even though their values never change
        ' within this set, so a column keeps nothing from an earlier call in these fields; fields
        ' a block leaves out, such as BeforePara1 on most tasks, keep whatever value they already
        ' held.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Skill is stored as a string holding one digit. This set uses the values "1" to "8".
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "4"
        ' Every task here has Rank "A", SyouTask 1 and Point1 1, so each counts as one point.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        ' Every task block ends with this increment, except the last one. Removing an increment
        ' makes the next task overwrite the one before it.
        intQuestionNum = intQuestionNum + 1

        ' intQuestionNum is 1 when this block runs, so p01-02 is written to ShikenInfo(0, 1); the
        ' column comes from the counter, not from the digits in the file name, so moving a block
        ' changes its column while its file name stays the same.
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-02.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・タイトルスライドの文字列「パーソナルカラー診断」に「反射」の「反射（中）、4ptオフセット」の文字の効果を適用します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Skill "2" is the most common value in this set, used by nine tasks: p01-02, p01-06,
        ' p01-10, p01-12, p01-17, p01-23, p01-25, p01-28 and p01-35.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "2"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        ' After this line the counter is 2, the column that p01-03 uses next.
        intQuestionNum = intQuestionNum + 1

        ' p01-03 goes to ShikenInfo(0, 2); its instruction quotes both the existing shape text and
        ' the text for the new shape as literals inside 「」.
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-03.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・SmartArtの図形「課長佐藤美奈」に、アシスタントの図形を追加します。図形内の文字列は「井上直樹」とします。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Skill "3" covers six tasks: p01-03, p01-04, p01-08, p01-14, p01-18 and p01-19.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "3"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-04 goes to ShikenInfo(0, 3).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-04.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' The five shapes and the alignment choice are named only in the instruction text; no
        ' other field of this entry records them.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド2の「難易度」の右にある5つの図形の配置を「下揃え」に変更します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "3"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        ' The counter becomes 4 here, the column of p01-05, the first block that sets more than
        ' the core fields.
        intQuestionNum = intQuestionNum + 1

        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-05.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' This instruction asks for all comments and annotations to be shown; p01-22 asks for them
        ' all to be deleted, and the two share Skill "6", but only this one sets BeforeQuestion
        ' and AfterQuestion codes.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・プレゼンテーション全体のコメントと注釈をすべて表示します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Skill "6" appears on three tasks: p01-05, p01-22 and p01-26.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "6"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ' No BeforePara or AfterPara value is set for p01-05, so those fields of ShikenInfo(0, 4)
        ' keep whatever they held before this method ran, while BeforeQuestion and AfterQuestion
        ' get 132 and 150.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        ' BeforeQuestion is set on only five tasks in this set: p01-05, p01-06, p01-13, p01-34 and
        ' p01-36. The others leave it untouched.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).BeforeQuestion = 132
        ' AfterQuestion is set on ten tasks: p01-05, p01-06, p01-12, p01-13, p01-14, p01-30,
        ' p01-34, p01-35, p01-36 and p01-37. The others leave it untouched.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).AfterQuestion = 150
        ' The counter becomes 5 for p01-06.
        intQuestionNum = intQuestionNum + 1

        ' The order of lines in this block matters more than in the others, because its AfterPara1
        ' is copied from a field set a few lines earlier in the same entry.
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-06.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' 「子供PC教育市場分析」 in the instruction is the base name of both BeforePara paths below, which
        ' add ".docx"; changing the name in the text without the paths, or the paths without the
        ' text, leaves them naming different files.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド3の後ろに、［ドキュメント］フォルダーにあるアウトラインを設定したWord文書「子供PC教育市場分析」を挿入します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "2"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        ' p01-06 is one of the tasks that set both a setup step and a result check. BeforePara1 is
        ' the source copy and BeforePara2 is the target in the Documents folder.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).BeforeQuestion = 101
        ' SourceDir is joined to the file name with no separator, so it must end in a backslash.
        ' The next line adds its backslash explicitly after GetFolderPath(FolderType.Document).
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).BeforePara1 = SourceDir & "子供PC教育市場分析.docx"
        ' The string is built once, when this line runs: GetFolderPath is called now and the
        ' finished path is stored, so a different result from GetFolderPath later does not reach
        ' this entry until SetQuestion1 runs again.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).BeforePara2 = GetFolderPath(FolderType.Document) & "\子供PC教育市場分析.docx"
        ' AfterQuestion 107 is used only by this task.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).AfterQuestion = 107
        ' AfterPara1 reads BeforePara2 back from the same entry, so this line must stay below the
        ' BeforePara2 assignment; placed above it, AfterPara1 would copy whatever BeforePara2 held
        ' before this run. As written, both end in \子供PC教育市場分析.docx after the Documents path.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).AfterPara1 = ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).BeforePara2
        ' The counter becomes 6 for p01-07.
        intQuestionNum = intQuestionNum + 1

        ' p01-07 goes to ShikenInfo(0, 6).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-07.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド9の表内のすべての文字列を、各セルの上下の中央に配置します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Skill "4" covers six tasks: p01-01, p01-07, p01-11, p01-15, p01-33 and p01-40.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "4"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-08 goes to ShikenInfo(0, 7).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-08.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' The texture is left to the user's choice, 「任意」, so neither the text nor any field of
        ' this entry names one.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・タイトルスライドにある矢印の塗りつぶしに任意のテクスチャを適用します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "3"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-09 goes to ShikenInfo(0, 8).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-09.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' Two steps, a new animation order and a new direction, are joined in one string with
        ' 「また」, yet SetsumonCount stays 1 and both live in QuestionInfo(0).
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド3のタイトル「ライフプラニング概要」が最初に表示されるように、アニメーションの順序を変更します。また、アニメーションの方向を「左から」に変更します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Skill "5" covers five tasks: p01-09, p01-16, p01-20, p01-24 and p01-32.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "5"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-10 goes to ShikenInfo(0, 9), the last single-digit column.
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-10.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド一覧表示に切り替えて、スライド5と7と8を削除します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "2"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        ' The counter becomes 10, its first two-digit value, which p01-11 uses as its column.
        intQuestionNum = intQuestionNum + 1

        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-11.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド3のグラフにデータラベルを追加します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' This is the third Skill "4" task, after p01-01 and p01-07.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "4"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-12 goes to ShikenInfo(0, 11).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-12.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド3のテキストボックス「目　質感…」に、スタイルが「夜明け」、種類が「放射」の塗りつぶし（グラデーション）を設定します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "2"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        ' The value 176 is also given to p01-13 and p01-14, and 123 is given to p01-35, p01-36 and
        ' p01-37. Each is a separate literal, so changing one task leaves the others as they are.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).AfterQuestion = 176
        ' The counter becomes 12 for p01-13.
        intQuestionNum = intQuestionNum + 1

        ' p01-13 goes to ShikenInfo(0, 12).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-13.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・文脈に応じたスペルチェックが行われ、インターネットアドレスは無視する設定にします。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Skill "1" appears on three tasks: p01-13, p01-21 and p01-36.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "1"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        ' BeforeQuestion 167 is used only by this task, and no BeforePara value goes with it.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).BeforeQuestion = 167
        ' This uses the same AfterQuestion value as p01-12 and p01-14, but it also sets a
        ' BeforeQuestion, unlike those two.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).AfterQuestion = 176
        ' The counter becomes 13 for p01-14.
        intQuestionNum = intQuestionNum + 1

        ' p01-14 goes to ShikenInfo(0, 13).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-14.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' Two settings, automatic start and hiding the icon during the show, share one instruction
        ' string and one QuestionInfo(0).
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・タイトルスライドの左下にあるオーディオコンテンツが自動で開始されるように設定します。また、スライドショーの実行中にアイコンを隠すようにします。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Skill "3" again; p01-14 is the fourth of its six tasks.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "3"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).AfterQuestion = 176
        ' The counter becomes 14 for p01-15.
        intQuestionNum = intQuestionNum + 1

        ' p01-15 goes to ShikenInfo(0, 14).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-15.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド3のグラフのレイアウトを「レイアウト1」に変更します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Fourth Skill "4" task, after p01-01, p01-07 and p01-11.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "4"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-16 goes to ShikenInfo(0, 15).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-16.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド3の画像に設定されているアニメーションの開始のタイミングを「直前の動作の後」に変更します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Second Skill "5" task, after p01-09.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "5"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-17 goes to ShikenInfo(0, 16).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-17.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' The second sentence names the SmartArt type to use; both sentences stay in one string
        ' under a single bullet.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド2の箇条書きをSmartArtに変換します。SmartArtの種類は「縦方向箇条書きリスト」とします。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Fifth of the nine Skill "2" tasks.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "2"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-18 goes to ShikenInfo(0, 17).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-18.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' The "+40%" values are plain characters in the string; no numeric field in this entry
        ' holds them.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド6の画像の明るさを「+40%」、コントラストを「+40%」に修整します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "3"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-19 goes to ShikenInfo(0, 18).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-19.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド2にある画像のみを「電子メール用（96ppi）」に圧縮します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Skill "3" again, the last of its six tasks.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "3"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-20 goes to ShikenInfo(0, 19), the twentieth of the forty entries.
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-20.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' The instruction names both a source slide and a target slide; they are only text here,
        ' with no field of this entry holding either number.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド2の箇条書きのアニメーションを、スライド5の箇条書きにコピーします。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Third Skill "5" task, after p01-09 and p01-16.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "5"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-21 goes to ShikenInfo(0, 20).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-21.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' 「120%」 is written into the text; like the other settings in these instructions, it
        ' exists only in the string.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド一覧表示で表示し、表示倍率を「120%」にします。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Second Skill "1" task, after p01-13.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "1"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-22 goes to ShikenInfo(0, 21).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-22.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' This is the reverse of the p01-05 instruction, deleting what that task shows, yet this
        ' block sets no BeforeQuestion or AfterQuestion, while p01-05 sets both.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・プレゼンテーション全体のコメントと注釈をすべて削除します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Second of the three Skill "6" tasks.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "6"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-23 goes to ShikenInfo(0, 22).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-23.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライドの向きを「縦」に変更します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Sixth Skill "2" task.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "2"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-24 goes to ShikenInfo(0, 23).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-24.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド6の画像に、「終了効果」のアニメーション「フェード」を適用します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Fourth Skill "5" task; only p01-32 follows it with that value.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "5"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-25 goes to ShikenInfo(0, 24).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-25.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' The exception for the title slide is stated only in the text; nothing in the entry
        ' encodes which slides are meant.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・タイトルスライド以外のすべてのスライドに、スライド番号を挿入します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Seventh Skill "2" task.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "2"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-26 goes to ShikenInfo(0, 25).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-26.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・文章校正ツールを使用して、「の」が連続している箇所を修正します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Last of the three Skill "6" tasks, after p01-05 and p01-22.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "6"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-27 goes to ShikenInfo(0, 26).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-27.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' The slide range 1 to 7 and the looping setting are both held in this one string.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド1からスライド7を、自動プレゼンテーションとして繰り返し再生するように設定します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Skill "8" appears on three tasks: p01-27, p01-31 and p01-39.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "8"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-28 goes to ShikenInfo(0, 27).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-28.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' Two edits to the photo album, showing every caption and moving one photo to second
        ' place, share this one instruction.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・フォトアルバムを編集します。すべての写真のキャプションを表示し、「ベンチ」の写真を2番目に移動します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Eighth Skill "2" task; p01-35 is the ninth and last.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "2"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-29 goes to ShikenInfo(0, 28).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-29.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・プレゼンテーションを最終版として設定します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Skill "7" covers five tasks: p01-29, p01-30, p01-34, p01-37 and p01-38.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "7"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-30 goes to ShikenInfo(0, 29).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-30.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' The folder and file name in this text, the Documents folder and 「コアラクイズ」, are the same
        ' ones AfterPara1 builds below; if either side changes, the other has to change with it.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・プレゼンテーションをPowerPointスライドショー形式で保存します。保存先は［ドキュメント］フォルダー、ファイル名は「コアラクイズ」とします。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Second Skill "7" task, right after p01-29.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "7"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        ' Only AfterQuestion and AfterPara1 are set here. The file this task checks for is written
        ' by the user, so no setup step places it.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).AfterQuestion = 114
        ' The extension ends in "*", so this is a pattern rather than one file name. Where it is
        ' expanded, it matches any extension starting with "pp", for example コアラクイズ.ppsx or
        ' コアラクイズ.pps.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).AfterPara1 = GetFolderPath(FolderType.Document) & "\コアラクイズ.pp*"
        ' The counter becomes 30 for p01-31.
        intQuestionNum = intQuestionNum + 1

        ' p01-31 goes to ShikenInfo(0, 30).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-31.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' Chr(13) & Chr(10) starts the note on a new line. The note begins with two full-width
        ' spaces so it sits under the bullet text.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライドショーを実行し、スライド4の文字列「教育費の増加」に蛍光ペンで下線を引いて強調します。スライドショーを終了し、インク注釈を保持します。" & Chr(13) & Chr(10) & "　　※操作後、画面下部にタスクバーが表示された場合は、この問題文の部分をクリックしてください。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Second Skill "8" task, after p01-27.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "8"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-32 goes to ShikenInfo(0, 31).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-32.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' The slide range 2 to 5, the transition and the sound are all in this one string, joined
        ' with 「また」.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド2からスライド5のみ、画面切り替え効果を「スプリット」に変更します。また、サウンド「チャイム」を追加します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Last Skill "5" task.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "5"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-33 goes to ShikenInfo(0, 32).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-33.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド6の表に、最初の列と最後の列のスタイルを設定します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Fifth Skill "4" task; p01-40 is the sixth.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "4"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-34 goes to ShikenInfo(0, 33) and fills more BeforePara and AfterPara values than any
        ' other block in this method, six against three for p01-06.
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-34.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' This uses the same CR LF break as p01-31, with the text split across two source lines by
        ' the "_" continuation.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・［ドキュメント］フォルダーにプレゼンテーションパックを作成します。プレゼンテーションパックをコピーするフォルダーの名前は「PC生活宣伝」とし、コピーの完了時にフォルダーを開かないようにします。" & Chr(13) & Chr(10) & _
        "　　また、プレゼンテーションからリンクされているすべてのファイルをパックに含めます。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Third Skill "7" task.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "7"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        ' p01-34 sets both a setup step and a result check. The result check covers four values,
        ' AfterPara1 to AfterPara4.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).BeforeQuestion = 108
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).BeforePara1 = ""
        ' This is a bare file name, not a path, unlike the BeforePara values set for p01-06.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).BeforePara2 = "子供PC教育市場分析.docx"
        ' AfterQuestion 180 is used only by this task.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).AfterQuestion = 180
        ' AfterPara1 to AfterPara3 name a folder with no extension, while AfterPara4 below names a
        ' file.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).AfterPara1 = GetFolderPath(FolderType.Document) & "\PC生活宣伝"
        ' AfterPara1 to AfterPara3 differ only in how "PC" is written: half-width "PC", full-width
        ' "ＰＣ" and full-width lowercase "ｐｃ". If the folder name in the task text changes, change
        ' all three together.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).AfterPara2 = GetFolderPath(FolderType.Document) & "\ＰＣ生活宣伝"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).AfterPara3 = GetFolderPath(FolderType.Document) & "\ｐｃ生活宣伝"
        ' This is the same file name that p01-06 places in the Documents folder. Here it is a full
        ' path, while BeforePara2 above holds only the bare name.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).AfterPara4 = GetFolderPath(FolderType.Document) & "\子供PC教育市場分析.docx"
        ' The counter becomes 34 for p01-35.
        intQuestionNum = intQuestionNum + 1

        ' p01-35 goes to ShikenInfo(0, 34).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-35.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド4のレイアウトを「2つのコンテンツ」に変更します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Ninth and last Skill "2" task.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "2"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        ' p01-35, p01-36 and p01-37 all use AfterQuestion 123. Only p01-36 also sets a
        ' BeforeQuestion.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).AfterQuestion = 123
        intQuestionNum = intQuestionNum + 1

        ' p01-36 goes to ShikenInfo(0, 35).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-36.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' p01-37 also concerns print preview, but no field links the two entries; each holds its
        ' own copy of every value.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・クイックアクセスツールバーに「印刷プレビューと印刷」ボタンを追加します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Last of the three Skill "1" tasks.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "1"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        ' BeforeQuestion 122 is used only by this task.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).BeforeQuestion = 122
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).AfterQuestion = 123
        intQuestionNum = intQuestionNum + 1

        ' p01-37 goes to ShikenInfo(0, 36).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-37.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' Three settings, the handout preview, three slides per page and landscape printing, sit
        ' in this one string.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・プレゼンテーションの配布資料を印刷プレビュー表示します。1ページあたりのスライド数は「3」にして、横方向に印刷するように設定します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Fourth Skill "7" task.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "7"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).AfterQuestion = 123
        ' The counter becomes 37 for p01-38.
        intQuestionNum = intQuestionNum + 1

        ' p01-38 goes to ShikenInfo(0, 37).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-38.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' The password is left to the user, 「任意」, so no field in this entry holds one.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・プレゼンテーションを任意のパスワードで暗号化し、上書き保存します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Last Skill "7" task.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "7"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        intQuestionNum = intQuestionNum + 1

        ' p01-39 goes to ShikenInfo(0, 38).
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-39.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' This is the same CR LF break and note text as p01-31, split across two source lines with
        ' "_".
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・リハーサルを実行し、任意の画面切り替えのタイミングを記録します。" & Chr(13) & Chr(10) & _
        "　　※操作後、画面下部にタスクバーが表示された場合は、この問題文の部分をクリックしてください。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Last Skill "8" task.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "8"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1
        ' The counter reaches 39 here, the last value it takes.
        intQuestionNum = intQuestionNum + 1

        ' p01-40 goes to ShikenInfo(0, 39), the highest column written, so the second dimension of
        ' ShikenInfo must reach at least 39; a smaller upper bound makes the first write past it
        ' raise IndexOutOfRangeException, leaving the later tasks unfilled.
        ShikenInfo(intMonth, intQuestionNum).QuestionFile = "p01-40.pptx"
        ShikenInfo(intMonth, intQuestionNum).Question = "次の操作を実行してください。"
        ShikenInfo(intMonth, intQuestionNum).SetsumonCount = 1
        ' Slide 3 as the place of the text and slide 6 as the link target appear only in the
        ' instruction string.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Question = "　・スライド3の左下の文字列「購入予定」に、スライド6へのハイパーリンクを挿入します。"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).ContextID2 = 0
        ' Sixth and last Skill "4" task.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Skill = "4"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Rank = "A"
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).SyouTask = 1
        ' No increment follows the last task, so intQuestionNum ends at 39. A task added after
        ' this one needs an increment before it, or it overwrites the entry for p01-40.
        ShikenInfo(intMonth, intQuestionNum).QuestionInfo(0).Point1 = 1


    End Sub

End Module
