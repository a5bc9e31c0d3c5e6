''' <summary>
''' Fills the second practice set: forty presentation exercise tasks written into row 1 of the
''' shared ShikenInfo table, each with one sub-question. The code runs as one straight sequence with
''' no loop or branch. nn stays fixed at 1 and mm is stepped once between blocks, so a block's
''' position alone decides which slot it fills. Every block writes the same core fields for the slot
''' and its QuestionInfo(0). Seven of the forty blocks also write before-step or after-step fields,
''' with paths built from SourceDir or GetFolderPath at the moment the routine runs. Nothing is
''' returned, and a second call writes the same values over row 1 again.
''' </summary>
Module Question2
    ''' <summary>
    ''' Fills the second practice set: forty tasks in ShikenInfo(1, 0) through ShikenInfo(1, 39),
    ''' one block per task, in the order the blocks appear. Every block writes only QuestionInfo(0),
    ''' which matches SetsumonCount = 1. ShikenInfo and each slot's QuestionInfo array must already
    ''' be allocated; nothing here creates them. A missing element 0, or a second index past the
    ''' array bound, throws partway through and leaves the earlier slots filled.
    ''' </summary>
    Public Sub SetQuestion2()
        ' Short is ample here, because mm never goes above 39.
        Dim nn As Short
        ' mm is the only index that changes. As a Short it already starts at 0, and the explicit
        ' mm = 0 below sets that same value before the first block, so the first block needs no
        ' increment ahead of it.
        Dim mm As Short

        ' The first index stays at 1 for every task in this set; only mm moves.
        nn = 1
        ' Slot mm always loads exercise file p02-(mm + 1). For example, mm = 0 gives p02-01.pptx
        ' and mm = 39 gives p02-40.pptx. Inserting or removing a block shifts every later task
        ' into a different slot, so keep the file numbers in step with the slot order.
        mm = 0
        ' QuestionFile holds a bare file name with no folder. The before-step and after-step paths
        ' later in the routine are instead full paths, built from SourceDir or GetFolderPath.
        ShikenInfo(nn, mm).QuestionFile = "p02-01.pptx"
        ' This same instruction line heads every task in the set; the task-specific wording goes
        ' in QuestionInfo(0).Question.
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ' SetsumonCount and the number of QuestionInfo elements each block writes are kept in
        ' step: 1 here and exactly one element, QuestionInfo(0). A block that also wrote
        ' QuestionInfo(1) would leave this count disagreeing with the data unless it were raised
        ' to match.
        ShikenInfo(nn, mm).SetsumonCount = 1
        ' Each task text opens with a full-width space and the ・ bullet. Continuation lines open
        ' with two full-width spaces instead (see slots 4 and 25).
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド2のオーディオコンテンツがスライドの切り替え後も再生されるように設定します。"
        ' Keywords and ContextIDs are set to Nothing and 0 on every task, so these four fields
        ' never carry a value over from an earlier fill of the same slot.
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ' Skill is stored as a string digit, "1" to "8" in this set.
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "3"
        ' Every task in this set is rank "A", uses constTask1 and is scored with constai1.
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ' SyouTask and Point1 receive the same two constants in all forty blocks, and no local
        ' variable carries them. Changing either for the whole set therefore means editing every
        ' block.
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ' Point1 is the only scoring field this routine writes for any task.
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        ' Advance mm only after every field of the current slot is written, because each
        ' assignment in the block indexes by the current mm.
        mm = mm + 1
        ' mm is now 1, so this block fills ShikenInfo(1, 1) from p02-02.pptx. It is one of six
        ' Skill "1" tasks, the others being slots 9, 10, 12, 19 and 29.
        ShikenInfo(nn, mm).QuestionFile = "p02-02.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・プレゼンテーション全体がグレースケールで表示されるように設定し、スライド一覧表示に切り替えます。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "1"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 2 (p02-03.pptx) is the first of the three Skill "5" tasks, with slots 11 and 30.
        ' Its single bullet covers two slides, 8 and 9.
        ShikenInfo(nn, mm).QuestionFile = "p02-03.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド8と9に画面切り替えのサウンド「カメラ」を適用し、継続時間を「2秒」にします。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "5"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 3 (p02-04.pptx) opens the largest group in the set, the thirteen Skill "2" tasks.
        ' The others are slots 7, 8, 13, 15, 16, 22, 24, 25, 27, 28, 32 and 37.
        ShikenInfo(nn, mm).QuestionFile = "p02-04.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド2の「情報化社会の…」のテキストボックスをフォントサイズ「20pt」の1段組みに変更します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "2"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 4 (p02-05.pptx) is the first of the seven blocks that go beyond the common fields.
        ' After them it writes an after-step and a path in AfterPara1.
        ShikenInfo(nn, mm).QuestionFile = "p02-05.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ' vbCrLf splits this task text into two lines. The second line starts with two full-width
        ' spaces so it sits under the text after the bullet.
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・プレゼンテーションを1ページあたりのスライド数は「3」で、単純白黒で印刷するよう設定します。" & vbCrLf & _
                                            "　　さらに、プレゼンテーションを「パソコン生活の参考資料」という名前で[ドキュメント]フォルダーに保存します。"
        ' This line starts a new statement because the Question assignment above spans two source
        ' lines. The trailing underscore after vbCrLf joins them into one statement, so the
        ' keyword and ID resets still apply to slot 4.
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "7"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        ' Only the tasks that need a step before or after set BeforeQuestion, AfterQuestion and
        ' their parameters. On every other slot those fields are not written here and keep
        ' whatever they already hold.
        ShikenInfo(nn, mm).QuestionInfo(0).AfterQuestion = constCheckFile
        ' The path ends in ".*", which fixes the base name but not the extension. The base name
        ' must match the file name given in the task text exactly, or the pattern names a
        ' different file from the one the user is told to save.
        ShikenInfo(nn, mm).QuestionInfo(0).AfterPara1 = GetFolderPath(FolderType.Document) & "\パソコン生活の参考資料.*"
        ' mm moves from 4 to 5 only after AfterPara1 has been written, so both after-step fields
        ' land on slot 4 and none on slot 5.
        mm = mm + 1
        ' Slot 5 (p02-06.pptx) is the second of the six Skill "3" tasks, after slot 0. The rest
        ' are slots 18, 33, 34 and 35.
        ShikenInfo(nn, mm).QuestionFile = "p02-06.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライドにあるSmartArtのレイアウトを「横方向階層」に変更します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "3"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 6 (p02-07.pptx) opens the six Skill "4" tasks, with slots 17, 20, 26, 31 and 38.
        ' Its text asks for two axis values, 80% and 20%, in one bullet.
        ShikenInfo(nn, mm).QuestionFile = "p02-07.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド3のグラフの縦軸の最大値を「80%」、目盛間隔を「20%」で表示されるように変更します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "4"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 7 (p02-08.pptx) packs three theme changes into one bullet line joined by 「また、」
        ' rather than splitting them with vbCrLf, so the Question value stays a single line.
        ShikenInfo(nn, mm).QuestionFile = "p02-08.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・プレゼンテーション全体のテーマを「トラベル」に変更します。また、テーマの色を「キュート」、テーマの効果を「ペーパー」に変更します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "2"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 8 (p02-09.pptx), Skill "2", writes only the common fields, like most blocks in this
        ' set. Thirty-three of the forty blocks set no before-step or after-step field at all.
        ShikenInfo(nn, mm).QuestionFile = "p02-09.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・タイトルスライド以外のスライドのフッターに「BP音楽教室」という文字列を表示します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "2"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 9 (p02-10.pptx) is the first block that writes AfterQuestion without any
        ' AfterPara1, so its after-step receives no path from this routine.
        ShikenInfo(nn, mm).QuestionFile = "p02-10.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・ノート表示ですべてのスライドを「75%」のサイズで表示し、スライド2のノートに「答えはコモリグマ」と入力します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "1"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        ' Slots 9, 10 and 11 are the only tasks in this set that use constPageMode as their
        ' after-step.
        ShikenInfo(nn, mm).QuestionInfo(0).AfterQuestion = constPageMode
        mm = mm + 1
        ' Slot 10 (p02-11.pptx) is the only block that writes both BeforeQuestion and
        ' AfterQuestion without writing a parameter field for either. Slot 25, the other block
        ' with both, supplies paths.
        ShikenInfo(nn, mm).QuestionFile = "p02-11.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スペルチェック時に大文字の単語は無視し、スペルチェックの結果を表示しないように設定します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "1"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        ' This is the only task in the set with a before-step of constOption, and it also ends
        ' with constPageMode.
        ShikenInfo(nn, mm).QuestionInfo(0).BeforeQuestion = constOption
        ShikenInfo(nn, mm).QuestionInfo(0).AfterQuestion = constPageMode
        mm = mm + 1
        ' Slot 11 (p02-12.pptx), Skill "5", fixes the timing at 10 seconds. It applies that timing
        ' from the second slide onward, leaving slide 1 out.
        ShikenInfo(nn, mm).QuestionFile = "p02-12.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・プレゼンテーションの2枚目以降のスライドが、10秒経つと自動的に切り替わり、クリック時には切り替わらないように設定します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "5"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        ' With this line slot 11 closes the run of three consecutive constPageMode slots, 9 to 11.
        ' The next block returns to the common fields only.
        ShikenInfo(nn, mm).QuestionInfo(0).AfterQuestion = constPageMode
        mm = mm + 1
        ' Slot 12 (p02-13.pptx), Skill "1", writes no AfterQuestion, so it follows the three
        ' constPageMode slots without sharing their after-step.
        ShikenInfo(nn, mm).QuestionFile = "p02-13.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・新しいウィンドウを開き、並べて表示します。右側のウィンドウの表示を一覧表示にします。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "1"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 13 (p02-14.pptx) asks for line spacing 「1.5行」. That value lives only inside the
        ' Question string; no separate field stores it.
        ShikenInfo(nn, mm).QuestionFile = "p02-14.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド3の箇条書きリストを縦書きに変更し、行間を「1.5行」にします。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "2"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 14 (p02-15.pptx) both deletes a comment and inserts a new one, 「モニター100名」, within a
        ' single bullet.
        ShikenInfo(nn, mm).QuestionFile = "p02-15.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド5のコメントを削除して、新たに「モニター100名」というコメントを挿入します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ' Skill "6" appears only on this task in the set.
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "6"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 15 (p02-16.pptx) writes its range 「スライド2～5」 with the full-width wave dash ～. Slot
        ' 21 does the same for 「スライド3～7」, and slot 38 for 「2行目～6行目」.
        ShikenInfo(nn, mm).QuestionFile = "p02-16.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライドマスターを使用して、スライド2～5で使用されるマスタータイトルの色を「標準の色」の「紫」に変更します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "2"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 16 (p02-17.pptx) names two sections, 「コンセプト」 and 「分析」, in one Question string. No
        ' other field records which sections are meant.
        ShikenInfo(nn, mm).QuestionFile = "p02-17.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・プレゼンテーションから「コンセプト」セクションと「分析」セクションのセクション見出しスライドを削除します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "2"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 17 (p02-18.pptx), Skill "4", asks for two changes in one task: a chart type and the
        ' chart style 「スタイル34」.
        ShikenInfo(nn, mm).QuestionFile = "p02-18.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド6のグラフの種類を「3-D100%積み上げ縦棒」に変更し、グラフのスタイルを「スタイル34」に変更します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "4"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 18 (p02-19.pptx), Skill "3", works like slot 7: it joins two steps with 「また、」 on
        ' one line instead of a vbCrLf break.
        ShikenInfo(nn, mm).QuestionFile = "p02-19.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド5のSmartArtから「いちょう並木保存計画」の図形を削除します。また、一番下の図形の文字列を「観光客向けガイドマップの作成」に変更します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "3"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 19 (p02-20.pptx) writes 「98％」 with a full-width percent sign, whereas slots 6, 9
        ' and 26 use an ASCII %. The string is shown exactly as written.
        ShikenInfo(nn, mm).QuestionFile = "p02-20.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド一覧表示に切り替えて、各スライドを「98％」のサイズで表示します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "1"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 20 (p02-21.pptx) asks for a table written as 「3列4行」, which gives columns first: 3
        ' columns by 4 rows.
        ShikenInfo(nn, mm).QuestionFile = "p02-21.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド4のタイトルに「宿泊料金」と入力し、3列4行の表を挿入します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "4"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 21 (p02-22.pptx) is the first of the two Skill "8" tasks. The show name 「風景写真」
        ' appears only in the task text, and no after-step field holds it.
        ShikenInfo(nn, mm).QuestionFile = "p02-22.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・タイトルスライドとスライド3～7を「風景写真」という名前の目的別スライドショーとして保存します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ' Skill "8" appears only here and in slot 36.
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "8"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 22 (p02-23.pptx), Skill "2", gives both target values, 「横」 and 「24cm」, only in the
        ' task text.
        ShikenInfo(nn, mm).QuestionFile = "p02-23.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライドのサイズを、印刷の向きが「横」で幅が「24cm」になるように変更します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "2"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 23 (p02-24.pptx) is the second save task. Like slot 4, it writes AfterQuestion and
        ' AfterPara1 and no before-step fields.
        ShikenInfo(nn, mm).QuestionFile = "p02-24.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・このプレゼンテーションを画像化プレゼンテーションとして「パワー宅配サービス」という名前で[ドキュメント]フォルダーに保存します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ' All three Skill "7" tasks (slots 4, 23 and 39) end with a check on the saved file named
        ' in AfterPara1.
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "7"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        ' AfterQuestion and AfterPara1 are independent literals here, so swapping these two lines
        ' would change nothing. Slot 25 is different, because there AfterPara1 reads BeforePara2.
        ShikenInfo(nn, mm).QuestionInfo(0).AfterQuestion = constCheckFile
        ' Same ".*" pattern as slot 4; the base name must stay identical to 「パワー宅配サービス」 in the
        ' task text.
        ShikenInfo(nn, mm).QuestionInfo(0).AfterPara1 = GetFolderPath(FolderType.Document) & "\パワー宅配サービス.*"
        mm = mm + 1
        ' Slot 24 (p02-25.pptx) quotes the numbering style as 「1.2.3.」 and, in the same bullet,
        ' excludes one line, 「Etc.…」.
        ShikenInfo(nn, mm).QuestionFile = "p02-25.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド7の箇条書きリストの行頭文字を段落番号「1.2.3.」に変更します。「Etc.…」の行には段落番号は設定しないようにします。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "2"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 25 (p02-26.pptx) is the only block that writes BeforePara1 and BeforePara2. It is
        ' also the only one whose AfterPara1 is copied from another field rather than built from a
        ' literal.
        ShikenInfo(nn, mm).QuestionFile = "p02-26.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ' This task text also continues onto a second line after vbCrLf; the presentation name in
        ' it must match the file name copied in the before-step.
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・[ドキュメント]フォルダーのプレゼンテーション「音楽教室の案内」のスライド4を再利用して、" & vbCrLf & _
                                            "　　現在のプレゼンテーションのスライド6の下に追加します。ただし、元の書式設定を保持して追加します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "2"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        ' Before the task, constCopyFile gets two paths. BeforePara1 points into SourceDir, and
        ' BeforePara2 points into the Documents folder, the same base the save checks in this set
        ' use.
        ShikenInfo(nn, mm).QuestionInfo(0).BeforeQuestion = constCopyFile
        ' SourceDir is joined with no separator, so it has to end in one. The Documents folder
        ' paths instead get a leading backslash added here.
        ShikenInfo(nn, mm).QuestionInfo(0).BeforePara1 = SourceDir & "音楽教室の案内.pptx"
        ' GetFolderPath is evaluated when SetQuestion2 runs, so each stored path is fixed at fill
        ' time. If the folder resolved differently later, these strings would not follow it until
        ' the routine ran again; the same holds for every other GetFolderPath path in this set.
        ShikenInfo(nn, mm).QuestionInfo(0).BeforePara2 = GetFolderPath(FolderType.Document) & "\音楽教室の案内.pptx"
        ' This is the only task in the set whose after-step is constSupport.
        ShikenInfo(nn, mm).QuestionInfo(0).AfterQuestion = constSupport
        ' AfterPara1 copies BeforePara2, so this line must stay below the BeforePara2 assignment.
        ' Moved above it, it would pick up the field's previous value instead of the copied file's
        ' path.
        ShikenInfo(nn, mm).QuestionInfo(0).AfterPara1 = ShikenInfo(nn, mm).QuestionInfo(0).BeforePara2
        ' mm goes from 25 to 26 only after AfterPara1 has copied BeforePara2, so the copy reads
        ' slot 25's own field and not slot 26's.
        mm = mm + 1
        ' Slot 26 (p02-27.pptx), Skill "4", gives two target values: 22% for 「紙の辞書」 and 54% for
        ' 「電子辞書」.
        ShikenInfo(nn, mm).QuestionFile = "p02-27.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド3のグラフのデータの「紙の辞書」を「22%」、「電子辞書」を「54%」に修正します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "4"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' In slot 27 (p02-28.pptx), Skill "2", the quotes 「」 mark where the style name begins and
        ' ends. The name itself contains the comma 、.
        ShikenInfo(nn, mm).QuestionFile = "p02-28.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド2のテキストボックスのスタイルを「パステル-アイスブルー、アクセント2」に変更します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "2"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 28 (p02-29.pptx) marks the three lines by their opening words, 「1.所要時間は…」 through
        ' 「3.簡単なアンケートに…」, and asks for one more indent level.
        ShikenInfo(nn, mm).QuestionFile = "p02-29.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド5のテキストボックスの「1.所要時間は…」から「3.簡単なアンケートに…」の3行のインデントを1つ増やします。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "2"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 29 (p02-30.pptx) is the last Skill "1" task. It names two property values, 「かぶと」
        ' and 「折り紙同好会」.
        ShikenInfo(nn, mm).QuestionFile = "p02-30.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・プレゼンテーションのプロパティのサブタイトルに「かぶと」、会社に「折り紙同好会」と追加します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "1"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 30 (p02-31.pptx), the third and last Skill "5" task, copies an animation from slide
        ' 2 to slides 3 and 4.
        ShikenInfo(nn, mm).QuestionFile = "p02-31.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド2の箇条書きのアニメーションを、スライド3と4の箇条書きに続けてコピーします。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "5"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 31 (p02-32.pptx) has the shortest task text in the set: a single action on slide 5.
        ShikenInfo(nn, mm).QuestionFile = "p02-32.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド5のグラフタイトルを削除します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "4"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 32 (p02-33.pptx) places the new section before slide 8 and names it 「カメラマン紹介」.
        ShikenInfo(nn, mm).QuestionFile = "p02-33.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド8の前にセクションを追加して、セクション名を「カメラマン紹介」にします。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "2"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 33 (p02-34.pptx) opens three Skill "3" tasks in a row, slots 33, 34 and 35.
        ShikenInfo(nn, mm).QuestionFile = "p02-34.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド2の「ご挨拶」から「質疑応答」をSmartArtの「基本ステップ」に変更します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "3"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 34 (p02-35.pptx) puts the resolution 150ppi in full-width parentheses （） inside the
        ' text.
        ShikenInfo(nn, mm).QuestionFile = "p02-35.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド1の画像の書式設定とサイズの変更をすべて取り消し、画面用（150ppi）に圧縮します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "3"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 35 (p02-36.pptx) is the last of the six Skill "3" tasks.
        ShikenInfo(nn, mm).QuestionFile = "p02-36.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド2の2つのテキストボックスを上下中央揃えに配置します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "3"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 36 (p02-37.pptx) is the second Skill "8" task, after slot 21, and sets nothing
        ' beyond the common fields.
        ShikenInfo(nn, mm).QuestionFile = "p02-37.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライドショーを「発表者」として使用するよう設定し、レーザーポインターの色を「緑」に変更します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "8"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 37 (p02-38.pptx), the last Skill "2" task, lists its photo steps by position and
        ' name in one bullet: swap photos 1 and 2, then delete photo 5.
        ShikenInfo(nn, mm).QuestionFile = "p02-38.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・次のようにフォトアルバムを編集します。1番目の写真「果物1」と2番目の写真「果物2」の位置を入れ替え、5番目の写真「果物5」を削除します。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "2"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        mm = mm + 1
        ' Slot 38 (p02-39.pptx), the last Skill "4" task, asks for one alignment on row 1 and a
        ' different one on rows 2 to 6.
        ShikenInfo(nn, mm).QuestionFile = "p02-39.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・スライド2の表の文字列の配置を変更します。1行目は左右中央揃え、2行目～6行目は上下中央揃えにします。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "4"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        ' This is the thirty-ninth increment, taking mm from 38 to 39. Forty blocks need only
        ' thirty-nine steps because the first block used the starting value 0.
        mm = mm + 1
        ' mm is 39 here, the last slot. No increment follows this block, so mm ends at 39, and a
        ' forty-first task would need one added first.
        ShikenInfo(nn, mm).QuestionFile = "p02-40.pptx"
        ShikenInfo(nn, mm).Question = "次の操作を実行してください。"
        ShikenInfo(nn, mm).SetsumonCount = 1
        ' Here the folder name uses full-width brackets ［ドキュメント］, whereas slots 4, 23 and 25 write
        ' [ドキュメント] with ASCII brackets. Nothing in this routine compares the task text with
        ' AfterPara1, so only the matching base name links them.
        ShikenInfo(nn, mm).QuestionInfo(0).Question = "　・このプレゼンテーションをアウトライン/リッチテキスト形式で保存します。ファイル名は「日経電気新製品発表会」、保存先は［ドキュメント］フォルダーとします。"
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID1 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).ContextID2 = 0
        ShikenInfo(nn, mm).QuestionInfo(0).Skill = "7"
        ShikenInfo(nn, mm).QuestionInfo(0).Rank = "A"
        ShikenInfo(nn, mm).QuestionInfo(0).SyouTask = constTask1    '問題を解く
        ShikenInfo(nn, mm).QuestionInfo(0).Point1 = constai1
        ' AfterQuestion takes the literal 107 here. Every other block that writes this field uses
        ' a named constant (constCheckFile, constPageMode or constSupport), so a search for those
        ' names will not find this slot.
        ShikenInfo(nn, mm).QuestionInfo(0).AfterQuestion = 107
        ' Unlike the other save tasks, AfterPara1 here names one exact file ending in .rtf,
        ' matching the rich text format the task asks for, rather than a ".*" pattern. The base
        ' name must stay identical to 「日経電気新製品発表会」 in the task text.
        ShikenInfo(nn, mm).QuestionInfo(0).AfterPara1 = GetFolderPath(FolderType.Document) & "\日経電気新製品発表会.rtf"
    End Sub
End Module
