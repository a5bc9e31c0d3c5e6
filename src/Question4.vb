''' <summary>
''' This module holds data only. Its one routine fills ShikenInfo for set index 3 and does nothing
''' else.
''' </summary>
Module Question4
    ''' <summary>
    ''' Fills all forty tasks of this set in a fixed order. Each block overwrites only the fields it
    ''' names. Fields a block does not set keep whatever the slot already held. BeforeQuestion,
    ''' BeforePara1/2, AfterQuestion and AfterPara1 are among these on most tasks.
    ''' </summary>
    Public Sub SetQuestion4()
        ' Shiken selects this exam set in the first index of ShikenInfo. The index is 3, while
        ' every exercise file below carries the prefix "p04". If the set moves, change the index
        ' and the file names together.
        Dim Shiken As Short = 3
        ' Mondai is the task slot. It starts at 0 and is raised by one after each block. Task n
        ' writes slot n - 1 with file "p04-nn", so the first block fills slot 0 with "p04-01.pptx"
        ' and the fortieth fills slot 39 with "p04-40.pptx". Inserting or removing a block shifts
        ' every later slot and its file pairing.
        Dim Mondai As Short = 0

        ' Every block writes its fields in the same order: QuestionFile, Question, SetsumonCount,
        ' the task text, the four cleared fields, Skill, Rank, SyouTask and Point1. Any check
        ' fields come next, and the increment comes last. A new block written in that order is
        ' easy to compare line by line with its neighbours, so a missing or extra field stands
        ' out.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-01.pptx"
        ' The header text is the same for all forty tasks. What differs is the task text in
        ' QuestionInfo(0).Question.
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ' SetsumonCount matches the number of QuestionInfo entries filled in the block. Every task
        ' here has one entry, so only QuestionInfo(0) is written. Raising the count means filling
        ' QuestionInfo(1) onward in the same block.
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ' Every task text begins with a full-width space and a bullet. The continuation lines on
        ' tasks 12 and 31 are indented to match.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド5を複製し、作成したスライド6のタイトルを「音楽（西洋）」に変更します。"
        ' Keywords and context IDs are set to Nothing on every task, so no value already in the
        ' slot carries over into these fields.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ' Assigning Nothing sets each of these four fields to the default of its type. That is a
        ' null reference for a reference type such as String, or zero for a numeric type. Every
        ' block in this set does the same, so readers of these fields get that default for all
        ' forty tasks.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ' Skill is stored as a one-digit string, "1" to "8" across this set, not as a number. Rank
        ' is "A" and Point1 is 1 on every task, so summing Point1 over the set gives 40.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "2"
        ' Rank is the literal "A" in all forty blocks, so every slot this routine fills carries
        ' the same Rank.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ' SyouTask is 1 on every task, in line with the single QuestionInfo entry.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        ' The slot moves on only after every field of this task is written, since each line above
        ' indexes by Mondai.
        Mondai = Mondai + 1

        ' Task 2 fills slot 1 with file p04-02.pptx. Its Skill "7" is shared with tasks 26, 30, 34
        ' and 39. Of those five tasks, only task 34 sets no after check.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-02.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド1の鯉のぼりと子どものイラストをJPEGファイル交換形式の図として「かぶと」という名前で［ピクチャ］フォルダーに保存します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "7"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1

        ' Only tasks 2, 4, 8, 21, 22, 23, 26, 30 and 39 set before or after checks. Every other
        ' task leaves those fields as the slot already had them. AfterQuestion 107 is also used by
        ' task 8, so the path in AfterPara1 is what tells the two apart.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).AfterQuestion = 107
        ' The base name is the one the task text asks the user to save under. The ".*" leaves the
        ' extension open, so any extension under that name matches.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).AfterPara1 = GetFolderPath(39) & "\かぶと.*"
        ' After this increment Mondai is 2, so the next block writes slot 2 with p04-03.pptx. The
        ' slot stays one below the file number.
        Mondai = Mondai + 1

        ' Task 3 fills slot 2 with Skill "2". Skill "2" and Skill "3" are the most common values
        ' in this set, each used by eight tasks.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-03.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド3のテキストボックスを2段組みに変更します。段の間隔は「0.8cm」とします。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "2"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        ' Mondai becomes 3 here. A block inserted between tasks 3 and 4 would move task 4, along
        ' with its before and after checks, from slot 3 to slot 4, so each later file name would
        ' also need renumbering.
        Mondai = Mondai + 1

        ' Task 4 fills slot 3. Only tasks 4, 8 and 22 set BeforeQuestion, and tasks 4 and 22 both
        ' have Skill "1".
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-04.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・PowerPoint 2010の標準のファイル保存形式を「PowerPoint 97-2003プレゼンテーション」に変更します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "1"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1

        ' Task 4 sets both a before check and an after check and gives neither any parameters. Its
        ' text changes the default save format, a setting outside the exercise file itself.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).BeforeQuestion = 168
        ' The after check here uses a different code from the before check, 177 against 168. Task
        ' 8, by contrast, uses 107 for both.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).AfterQuestion = 177
        Mondai = Mondai + 1

        ' Task 5 fills slot 4. It is the first of the eight Skill "3" tasks: 5, 13, 14, 16, 20,
        ' 25, 38 and 40. None of those tasks sets a before or after check.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-05.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド2の正方形の横の対角線の色を「テーマの色」の「黒、テキスト1」、太さを「3pt」、種類を「点線（丸）」に変更します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "3"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 6 fills slot 5 and opens the five Skill "4" tasks: 6, 9, 18, 27 and 36. Its text
        ' asks for three changes, merge, type and align, and all three sit in the single
        ' QuestionInfo(0) entry.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-06.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド3の表の「急行便」の下の4つのセルを結合し、「プラス300円」と入力します。さらに文字列の配置を「上下中央揃え」にします。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "4"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 7 fills slot 6. Tasks 7 and 15 are the only two Skill "6" tasks in the set.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-07.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・先頭のスライドから順に次のコメントに移動し、スライド4のコメントだけを削除します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "6"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 8 fills slot 7. It is the only task whose BeforeQuestion and AfterQuestion hold the
        ' same code.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-08.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド3とスライド5の背景に［ピクチャ］フォルダー内に保存されている画像「地球_緑001」を表示します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "2"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1

        ' Task 8 runs check 107 both before and after answering, with different parameters.
        ' BeforePara2 names the picture the task uses. AfterPara1 builds a full path to the same
        ' file name under GetFolderPath(39), the same argument task 2 uses.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).BeforeQuestion = 107
        ' BeforePara1 is written here even though task 2, which shares code 107, writes only
        ' AfterPara1. Because of this assignment, an older BeforePara1 already in slot 7 does not
        ' reach the before check.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).BeforePara1 = ""
        ' This file name must stay in step with the one in AfterPara1 below and with the picture
        ' named in the task text.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).BeforePara2 = "地球_緑001.jpg"

        ' This after check ends its path with the fixed extension ".jpg". Task 2's pattern for the
        ' same code ends in ".*" instead. The two AfterPara1 values therefore differ in both base
        ' name and extension.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).AfterQuestion = 107
        ' The backslash comes from the literal. Folder and name are joined by exactly one
        ' separator only when GetFolderPath returns its path without a trailing one. The same join
        ' is used for every AfterPara1 in this set.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).AfterPara1 = GetFolderPath(39) & "\地球_緑001.jpg"
        Mondai = Mondai + 1

        ' Task 9 fills slot 8 and is the second of the five Skill "4" tasks. Like tasks 5 to 7, it
        ' writes nothing after Point1.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-09.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド3のグラフの種類を「マーカー付き折れ線グラフ」に変更し、「指先」の折れ線の色を「標準の色」の「緑」に変更します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "4"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 10 fills slot 9 and is the first Skill "8" task. The others are tasks 12, 31 and
        ' 35. Tasks 12 and 31 are also the only tasks whose text runs to two lines.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-10.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライドショーの種類を自動プレゼンテーションにして、保存されたタイミングで繰り返し再生するように設定します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "8"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        ' Mondai becomes 10 here. The blocks from task 11 through task 20 set no check fields, so
        ' slots 10 to 19 receive only text, skill and score fields from this routine.
        Mondai = Mondai + 1

        ' Task 11 fills slot 10 with Skill "5". Its text nests one pair of 「」 inside another, as
        ' in 「「かぶと」の作り方」. These brackets are ordinary characters in a Visual Basic string, so the
        ' literal needs no escaping.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-11.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・タイトルスライドの「「かぶと」の作り方」のアニメーションの効果のオプションを「直線（左へ）」に変更します。また、開始のタイミングを「直前の動作の後」にします。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "5"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 12 fills slot 11 with Skill "8". Its two-line text is built by joining two literals
        ' with vbCrLf rather than written as one literal.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-12.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ' vbCrLf puts the note on a line of its own. Its two leading full-width spaces indent it
        ' under the bullet text above. The note asks the user to click the task text if the
        ' taskbar shows up after the operation.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド2からスライドショーの記録を開始します。任意のタイミングを記録します。" & vbCrLf & "　　※操作後、画面下部にタスクバーが表示された場合は、この問題文の部分をクリックしてください。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "8"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 13 fills slot 12 with Skill "3". The values its text asks for, an 18cm width with
        ' the aspect ratio locked and a named video style, appear only in that text, since this
        ' block sets no check field.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-13.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド2のビデオの横幅を、縦横比を固定したまま「18cm」に変更します。またビデオのスタイルの「巧妙」の「面取り四角形、傾斜付き」を適用します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "3"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 14 fills slot 13 with Skill "3". Like the other tasks with that value, it writes
        ' nothing after Point1.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-14.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・タイトルスライドのワードアート「音楽教室のご案内」に、クイックスタイル「塗りつぶし-なし、輪郭-アクセント2」を適用します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "3"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 15 fills slot 14 with Skill "6". It is the second and last task with that value.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-15.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スペルチェックを実行して、正しいスペル「Resort」に修正します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "6"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 16 fills slot 15 with Skill "3". Its text asks for two changes, trimming and
        ' softness, which share the one QuestionInfo entry because SetsumonCount is 1.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-16.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド4の画像の左側を、タイトルと重ならない大きさにトリミングし、ソフトネスを「50%」に修整します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "3"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 17 fills slot 16. It is the second of the four Skill "5" tasks: 11, 17, 24 and 33.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-17.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・タイトルスライドに画面切り替え効果「ワイプ」を設定し、継続時間を「5秒」に変更します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "5"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 18 fills slot 17 and is the third of the five Skill "4" tasks.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-18.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド3のグラフの縦軸の目盛線を表示します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "4"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 19 fills slot 18 with Skill "2". Three Skill "2" tasks set a check: 8, 21 and 23.
        ' Task 19 sets none.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-19.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・すべての写真が白黒で、枠の形が「角丸四角形」で表示されるようにフォトアルバムを編集します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "2"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 20 fills slot 19 and closes the run of ten blocks without checks. The next block,
        ' task 21, begins the three tasks that share after check 123.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-20.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド3の左側のSmartArtを図形に変換し、右側のSmartArtをテキストに変換します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "3"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-21.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド2の箇条書きプレースホルダーの行頭文字を任意の行頭絵文字に変更し、このプレースホルダーの書式をスライド5にコピーします。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "2"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        ' Tasks 21, 22 and 23 share after check 123. Only task 22 also runs a before check, 122.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).AfterQuestion = 123
        ' Mondai becomes 21 here, so task 22 writes slot 21 with p04-22.pptx.
        Mondai = Mondai + 1

        ' Task 22 fills slot 21. Like task 4, it has Skill "1" and is one of only three tasks with
        ' a before check.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-22.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・クイックアクセスツールバーに［検索］ボタンを追加します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "1"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        ' This is the only task in the set that runs check 122. It runs before answering and pairs
        ' with after check 123.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).BeforeQuestion = 122
        ' Task 22's before and after codes are consecutive, 122 then 123. Task 4's pair, 168 then
        ' 177, is not.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).AfterQuestion = 123
        Mondai = Mondai + 1

        ' Task 23 fills slot 22. Its text names the target box by quoting the box's opening words
        ' followed by a single ellipsis character, with another quoted name nested inside.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-23.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド3の「新製品「NKE-450」は…」のテキストボックス内の左右上下の余白を「0.5cm」に変更します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "2"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        ' Task 23 sets after check 123, as tasks 21 and 22 do, but no before check. Slot 22
        ' therefore keeps whatever BeforeQuestion it held before this routine ran.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).AfterQuestion = 123
        Mondai = Mondai + 1

        ' Task 24 fills slot 23 with Skill "5" and sets no check.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-24.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド2のタイトルプレースホルダーに設定されているアニメーションを削除します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "5"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 25 fills slot 24 with Skill "3". Its text names two changes, style and shape.
        ' SetsumonCount still stays 1, because both changes go into the one QuestionInfo(0) entry.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-25.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド6のワードアート「あなたのプランは？」のスタイルを「塗りつぶし、青、アクセント2、面取り（つや消し）」、形状を「矢じり」に変更します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "3"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 26 fills slot 25 with Skill "7". The folder its text names, ［ドキュメント］, lines up with
        ' the FolderType.Document argument that AfterPara1 passes below.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-26.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・プレゼンテーションをOpenDocumentとして保存します。保存先は［ドキュメント］フォルダー、ファイル名は「オンライントレード入門」とします。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "7"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1

        ' Check 114 is shared with task 30, and the path in AfterPara1 is what differs between
        ' them. The base name matches the file name in the task text, and ".*" leaves the
        ' extension open.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).AfterQuestion = 114
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).AfterPara1 = GetFolderPath(FolderType.Document) & "\オンライントレード入門.*"
        ' Mondai becomes 26 here, so task 27 writes slot 26 with p04-27.pptx.
        Mondai = Mondai + 1

        ' Task 27 fills slot 26 and is the fourth of the five Skill "4" tasks.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-27.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド4のグラフのプロットエリアの背景をテクスチャの「青い画用紙」にします。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "4"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 28 fills slot 27 with Skill "2" and sets no check.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-28.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライドのサイズを「画面に合わせる（16:9）」に変更します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "2"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 29 fills slot 28 with Skill "2". It is the last of the eight tasks with that value.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-29.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・１枚目のスライドの前に「縦書きタイトルスライド」レイアウトのスライドを追加し、タイトルに「小倉百人一首」と入力します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "2"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 30 fills slot 29 with Skill "7". It is one of the two blocks, with task 26, that
        ' use after check 114.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-30.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・任意のパスワードでプレゼンテーションを暗号化し、上書き保存します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "7"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1

        ' Tasks 26 and 30 share code 114, and both reach the folder through
        ' GetFolderPath(FolderType.Document). Tasks 2 and 8 instead pass the bare number 39 to
        ' GetFolderPath.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).AfterQuestion = 114
        ' The pattern uses this exercise file's own base name, "p04-30", because the task saves
        ' over the file in place rather than under a new name.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).AfterPara1 = GetFolderPath(FolderType.Document) & "\p04-30.*"
        ' Mondai becomes 30, so task 31 writes slot 30 with p04-31.pptx.
        Mondai = Mondai + 1

        ' Task 31 fills slot 30. It is the third of the four Skill "8" tasks.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-31.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ' This uses the same two-line layout and the same trailing note as task 12. Keep the two
        ' notes in step if the wording changes.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライドの内容を確認しながらリハーサルを実行し、画面切り替えのタイミングを設定します。" & vbCrLf & "　　※操作後、画面下部にタスクバーが表示された場合は、この問題文の部分をクリックしてください。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "8"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 32 fills slot 31 with Skill "1", the third of the four tasks with that value.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-32.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド一覧表示で表示し、表示倍率を「130%」にします。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "1"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 33 fills slot 32 and is the last of the four Skill "5" tasks.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-33.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド3の右下の図に、アニメーションの「強調効果」の「シーソー」を適用します。開始のタイミングは「直前の動作と同時」とします。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "5"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 34 fills slot 33. It is the one Skill "7" task without an after check, so unlike
        ' tasks 2, 26, 30 and 39 it writes no AfterPara1.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-34.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・プレゼンテーションを配布資料として印刷プレビュー表示します。1ページあたりのスライド数は「2」、用紙に合わせて拡大/縮小し、コメントやインク注釈は印刷しないように設定します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "7"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 35 fills slot 34 with Skill "8". It is the last task with that value.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-35.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド5のすべての注釈を消去します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "8"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 36 fills slot 35 and is the last Skill "4" task. Its text asks for two formatting
        ' changes, which share one QuestionInfo entry as they do in task 25.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-36.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド2のグラフのデータラベルのフォントサイズを「14」にし、値が小数点以下第1位までのパーセントで表示されるように変更します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "4"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 37 fills slot 36 and is the last of the Skill "1" tasks. Unlike tasks 4 and 22, it
        ' has no before check.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-37.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・新しいウィンドウを開き、並べて表示します。右側のウィンドウの表示をグレースケールにします。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "1"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 38 fills slot 37 with Skill "3" and sets no check.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-38.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・5枚目のスライドの画像（人の写真）に、「光彩：デフューズ」のアート効果を設定します。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "3"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1
        Mondai = Mondai + 1

        ' Task 39 fills slot 38. It is the last block in the set to write any check field.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-39.pptx"
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・プレゼンテーションをXPSとして保存します。保存先は［ドキュメント］フォルダー、ファイル名は「BP大学オープンキャンパス」とします。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "7"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1

        ' Check 116 appears only on this task in this set. The base name matches the file name the
        ' task text asks for, with the extension left open by ".*".
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).AfterQuestion = 116
        ' As in tasks 26 and 30, the pattern joins GetFolderPath(FolderType.Document), a literal
        ' backslash and the base name from the task text. Renaming the file in the task text
        ' therefore needs the same change here.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).AfterPara1 = GetFolderPath(FolderType.Document) & "\BP大学オープンキャンパス.*"
        ' This increment leaves Mondai at 39, the final value it takes in this routine.
        Mondai = Mondai + 1

        ' This is the last task and writes slot 39. No "Mondai = Mondai + 1" follows it, so Mondai
        ' ends at 39. The second dimension of ShikenInfo must reach index 39, or the assignments
        ' in this block fail. A task added after this one needs an increment first.
        ShikenInfo(Shiken, Mondai).QuestionFile = "p04-40.pptx"
        ' The header and SetsumonCount lines match those of the other thirty-nine blocks. This
        ' block differs from them only in QuestionFile, the task text and its Skill "3".
        ShikenInfo(Shiken, Mondai).Question = "次の操作を実行してください。"
        ShikenInfo(Shiken, Mondai).SetsumonCount = 1
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Question = "　・スライド2の最後の項目「人との出会いも楽しみのひとつ…」の箇条書きのレベルを1段階下げます。"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Skill = "3"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Rank = "A"
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).SyouTask = 1
        ' This is the last assignment in SetQuestion4. The routine returns with ShikenInfo(3, 0)
        ' through ShikenInfo(3, 39) written. Mondai, a local, goes out of scope.
        ShikenInfo(Shiken, Mondai).QuestionInfo(0).Point1 = 1

    End Sub
End Module
