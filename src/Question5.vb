''' <summary>
''' Fills the fifth mock exam's 40 tasks into ShikenInfo. Every block writes its practice file, its
''' wording, one QuestionInfo entry and, for some tasks, steps to run before or after the task.
''' Blocks that set no BeforeQuestion or AfterQuestion leave those fields as ShikenInfo already
''' holds them for that slot.
''' </summary>
Module Question5
    ''' <summary>
    ''' Each block depends on the increment of oB before it, so the order of the blocks sets each
    ''' task's index. Inserting, removing or moving a block shifts every later task to a different
    ''' slot. oB runs from 0 to 39, so the second dimension of ShikenInfo must reach at least 39.
    ''' </summary>
    Public Sub SetQuestion5()

        ' All 40 tasks share this first index. Only oB changes between blocks.
        Dim oA As Short = 4
        ' oB is the second index into ShikenInfo and the only value that changes between blocks.
        ' Starting it at 0 puts task 1 in slot (4, 0), so task n always sits at oB = n - 1 and
        ' task 40 ends at 39. A Short holds 39 with plenty of room, so the counter cannot overflow
        ' here.
        Dim oB As Short = 0

        ' Slot (4, 0) receives task 1. Except for task 14, every QuestionFile is p05- followed by
        ' the task number in two digits, which equals oB + 1: oB 0 gives p05-01 and oB 39 gives
        ' p05-40. Task 1 is also the only task in this module with Skill "6".
        ShikenInfo(oA, oB).QuestionFile = "p05-01.pptx"
        ' All 40 blocks store this same generic instruction in Question, while the per-task text
        ' goes into QuestionInfo(0).Question. No constant holds the instruction, so changing it
        ' means editing every block.
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ' SetsumonCount is 1 and only QuestionInfo(0) is filled. The count and the number of
        ' filled entries have to move together if a task gains a second part.
        ShikenInfo(oA, oB).SetsumonCount = 1
        ' Task wording starts with a full-width space and "・". Continuation lines, as in the photo
        ' album and slide show recording tasks, start with two full-width spaces so they line up
        ' under the text after the bullet.
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スライド2のすべてのコメントを削除します。"
        ' Both keywords and both context IDs are set to Nothing in every block rather than left
        ' unset.
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ' Skill is stored as a string. In this module it takes the values "1" through "8".
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "6"
        ' Every task here has Rank "A", SyouTask 1 and Point1 1. With 40 tasks, this module awards
        ' 40 points in all.
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' The first block has no increment before it, and every later block has exactly one. The
        ' 40 blocks therefore fill indices 0 to 39 with no gap or overlap. oB is now 1 for task 2.
        oB = oB + 1

        ' Like every block, this one sets the same twelve fields in the same order before any step
        ' fields. Across all 40 blocks, only QuestionFile, the task wording and Skill differ among
        ' those twelve.
        ShikenInfo(oA, oB).QuestionFile = "p05-02.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・メディアファイルを圧縮します。ビデオのサイズは「低容量品質」にします。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ' Skill "7" is used by four tasks: 2, 4, 9 and 38. Only task 38 among them sets an
        ' after-step.
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "7"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 2 for task 3, and its file p05-03 again equals oB + 1.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-03.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・タイトルスライドを除くすべてのスライドに「第2期販売」というフッターを追加します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ' Skill "2" is the most frequent value here, used by nine tasks: 3, 5, 12, 14, 17, 18, 26,
        ' 37 and 39. Tasks 14 and 39 are the only two of these with before- and after-steps.
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "2"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 3 for task 4. None of tasks 1 to 5 assigns BeforeQuestion, AfterQuestion or
        ' any of their parameters.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-04.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・プレゼンテーションを最終版として設定します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "7"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 4 for task 5. The first after-step assignment in this module comes in the
        ' next slot, 5, with task 6.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-05.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・プレゼンテーションから3枚のセクション見出しスライドを削除します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "2"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 5 for task 6, the first block that sets an after-step.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-06.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スライド4のグラフの行と列を入れ替えます"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ' Skill "4" is used by five tasks: 6, 19, 24, 36 and 40. Tasks 6 and 36 both pair it with
        ' after-step 114 and the same mcastemp.xml path.
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "4"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1
        ' The after-step 114 here takes a single path in AfterPara1. The same pairing with the
        ' same mcastemp.xml path appears for tasks 32 and 36.
        ShikenInfo(oA, oB).QuestionInfo(0).AfterQuestion = 114
        ' GetFolderPath returns a folder without a trailing separator, so the file name is
        ' appended with a leading "\".
        ShikenInfo(oA, oB).QuestionInfo(0).AfterPara1 = GetFolderPath(FolderType.Document) & "\mcastemp.xml"

        ' This increment comes after the AfterPara1 assignment, so that path is stored in slot 5
        ' with the rest of task 6. Moving the increment above it would write the path into task
        ' 7's slot instead. oB is now 6.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-07.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・プレゼンテーションを「白黒」で表示します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ' Skill "1" is used by six tasks: 7, 10, 15, 23, 27 and 34. Three of them (15, 23 and 27)
        ' set both a before-step and an after-step, and tasks 7, 10 and 34 set neither.
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "1"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 7 for task 8.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-08.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スライドショーの実行時にクリックされない場合は各スライドが20秒間隔で自動的に切り替わる設定にします。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ' Skill "5" is used by four tasks: 8, 16, 28 and 35. Only task 16 sets an after-step, 123.
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "5"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 8 for task 9.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-09.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スライドのサイズを「A4」に変更し、用紙に合わせて拡大/縮小印刷される設定にします。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "7"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 9 for task 10. Its file number 10 is the first with no leading zero and still
        ' equals oB + 1.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-10.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・プレゼンテーションのプロパティのタイトルを「新規事業計画書」にします。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "1"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 10 for task 11.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-11.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スライド2のSmartArtのレイアウトを「ステップアッププロセス」に変更します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ' Skill "3" is used by seven tasks: 11, 13, 21, 22, 25, 29 and 32. Two of them set an
        ' after-step: task 13 uses 123 and task 32 uses 114.
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "3"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 11 for task 12.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-12.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スライド3をコピーしてスライド4を作成し、タイトルの「（物流）」を「（工場）」に変更します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "2"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 12 for task 13, the first of three tasks (13, 15 and 16) whose after-step is
        ' 123.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-13.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・タイトルスライドのタイトルのワードアートのスタイルをクリアします。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "3"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1
        ' After-step 123 takes no parameters here. Tasks 15 and 16 use it the same way.
        ShikenInfo(oA, oB).QuestionInfo(0).AfterQuestion = 123

        ' oB becomes 13 for task 14. That block's QuestionFile is not p05-14, so this is the one
        ' slot where the oB + 1 file-number rule does not hold.
        oB = oB + 1

        ' This is the only task whose QuestionFile does not follow the p05-NN.pptx pattern.
        ShikenInfo(oA, oB).QuestionFile = "プレゼンテーション1.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ' The folder name in the wording (水辺の風景001) must match BeforePara1 and the folder appended
        ' to AfterPara1.
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・［ピクチャ］フォルダー内の［水辺の風景001］フォルダーにあるすべての写真を表示するフォトアルバムを作成します。" & vbCrLf & "　　写真のレイアウトは「2枚の写真（タイトル付き）」、枠の形は「四角形、背景の影付き」にします（注意：指示された設定を除いて、既定の設定をそのまま使用します）。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "2"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1
        ' Before-step 107 takes a subfolder name in BeforePara1 and five photo file names in
        ' BeforePara2 to BeforePara6. The wording asks for all photos in that folder, so the list
        ' here sets what "all" means.
        ShikenInfo(oA, oB).QuestionInfo(0).BeforeQuestion = 107
        ' The leading "\" is part of the value, so whatever this name is joined to must not end
        ' with a separator.
        ShikenInfo(oA, oB).QuestionInfo(0).BeforePara1 = "\水辺の風景001"
        ' The five photo names run from photo01 to photo05 in BeforePara2 to BeforePara6, each
        ' with the upper-case .JPG extension exactly as written. This is the only block in this
        ' module that sets BeforePara3 to BeforePara6.
        ShikenInfo(oA, oB).QuestionInfo(0).BeforePara2 = "photo01.JPG"
        ShikenInfo(oA, oB).QuestionInfo(0).BeforePara3 = "photo02.JPG"
        ShikenInfo(oA, oB).QuestionInfo(0).BeforePara4 = "photo03.JPG"
        ShikenInfo(oA, oB).QuestionInfo(0).BeforePara5 = "photo04.JPG"
        ShikenInfo(oA, oB).QuestionInfo(0).BeforePara6 = "photo05.JPG"
        ' After-step 110 appears only in this task. It receives the full folder path,
        ' GetFolderPath's result plus the subfolder, whereas BeforePara1 holds only the subfolder
        ' name with its leading "\".
        ShikenInfo(oA, oB).QuestionInfo(0).AfterQuestion = 110
        ' The folder name appended here is the same one as in BeforePara1. Renaming the folder
        ' means changing both lines.
        ShikenInfo(oA, oB).QuestionInfo(0).AfterPara1 = GetFolderPath(39) & "\水辺の風景001"

        ' This increment follows AfterPara1, so the photo folder path stays in slot 13 with task
        ' 14. oB is now 14 for task 15, and file naming returns to the pattern with p05-15.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-15.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・クイックアクセスツールバーに「PDFまたはXPS形式で発行」ボタンを追加します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "1"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1
        ' This task pairs before-step 122 with after-step 123, neither with parameters.
        ShikenInfo(oA, oB).QuestionInfo(0).BeforeQuestion = 122
        ' 123 is also the after-step of tasks 13 and 16, but only task 15 gives it a before-step.
        ' 122 is used nowhere else in the module.
        ShikenInfo(oA, oB).QuestionInfo(0).AfterQuestion = 123

        ' This increment follows both step assignments, so 122 and 123 stay in slot 14 with task
        ' 15. oB is now 15 for task 16.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-16.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スライド2のタイトルに「開始効果」のアニメーションの「図形」を適用し、図形を「プラス」にします。適用したアニメーションをスライド3～5のタイトルにコピーします。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "5"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1
        ' Task 16 uses after-step 123 on its own, as task 13 does, without task 15's before-step
        ' 122.
        ShikenInfo(oA, oB).QuestionInfo(0).AfterQuestion = 123

        ' oB becomes 16 for task 17. Tasks 17 to 22 set no before- or after-step.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-17.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スライド2の箇条書きリストをテキストボックス内の上下中央に配置します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "2"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 17 for task 18.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-18.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・プレゼンテーションのテーマを「みやび」に変更し、続いてテーマの色を「シック」にします。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "2"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 18 for task 19.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-19.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スライド5のグラフの縦軸の範囲の最小値を「9400」、最大値を「9900」、目盛間隔を「50」に設定します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "4"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 19 for task 20.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-20.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・タイトルスライドとスライド5、6を非表示スライドに設定します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ' Skill "8" is used by four tasks: 20, 30, 31 and 33. None of them sets a before- or
        ' after-step.
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "8"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 20 for task 21.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-21.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スライド3の組織図のSmartArtの「広島営業所」と同じレベルで下に「福岡営業所」を追加します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "3"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 21 for task 22.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-22.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・タイトルスライドのオーディオクリップが再生時に10秒から始まるようにトリミングします。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "3"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 22 for task 23, one of two tasks (23 and 39) that use before-step 101.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-23.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ' The wording calls the original presentation p05-23, the base name of this block's
        ' QuestionFile. It names the file to open BPシステム会社案内, the name that BeforePara1 and
        ' BeforePara2 end with. Renaming either file means rewording this line too.
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・［ドキュメント］フォルダーのプレゼンテーション「BPシステム会社案内」を開き、元のプレゼンテーション「p05-23」が表示されるようにウィンドウを切り替えます。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "1"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1
        ' Before-step 101 takes a source path in BeforePara1 and a destination path in
        ' BeforePara2. Task 39 uses the same pair of paths.
        ShikenInfo(oA, oB).QuestionInfo(0).BeforeQuestion = 101
        ' SourceDir is joined to the file name with no separator. It must therefore already end
        ' with one, unlike the GetFolderPath results, which get "\" added.
        ShikenInfo(oA, oB).QuestionInfo(0).BeforePara1 = SourceDir & "BPシステム会社案内.pptx"
        ' The file name here must match the presentation named in the wording (BPシステム会社案内).
        ShikenInfo(oA, oB).QuestionInfo(0).BeforePara2 = GetFolderPath(FolderType.Document) & "\BPシステム会社案内.pptx"
        ' 114 is the after-step of five tasks: 6, 23, 32, 36 and 38. Tasks 6, 32 and 36 give it
        ' the mcastemp.xml path and task 38 a wildcard. This task gives it the presentation path
        ' from BeforePara2.
        ShikenInfo(oA, oB).QuestionInfo(0).AfterQuestion = 114
        ' AfterPara1 is copied from BeforePara2, so the after-step receives exactly the path the
        ' before-step wrote to. It must stay after the BeforePara2 assignment; otherwise it would
        ' read the value from before this block.
        ShikenInfo(oA, oB).QuestionInfo(0).AfterPara1 = ShikenInfo(oA, oB).QuestionInfo(0).BeforePara2

        ' oB becomes 23 for task 24. Tasks 24 to 26 set no before- or after-step.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-24.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スライド4のグラフの最高降水量の系列の色を標準の色の「青」に変更します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "4"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 24 for task 25.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-25.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・タイトルスライドの2つの写真に「角丸四角形、反射付き」スタイルを適用します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "3"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 25 for task 26.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-26.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スライドのサイズを「はがき」、スライドの向きを「縦」に変更します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "2"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 26 for task 27.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-27.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スペルチェックの結果を表示しないように設定を変更します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "1"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1
        ' Before-step 167 and after-step 176 take no parameters.
        ShikenInfo(oA, oB).QuestionInfo(0).BeforeQuestion = 167
        ' Neither 167 nor 176 is used by any other task in this module, and neither gets a Para
        ' value here.
        ShikenInfo(oA, oB).QuestionInfo(0).AfterQuestion = 176

        ' This increment follows AfterQuestion = 176, so both step numbers stay in slot 26 with
        ' task 27. oB is now 27 for task 28.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-28.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スライド3のアニメーションの順序を変更し、船のイラストが「鉄道や海運による輸送」のアニメーションに続いて自動的に表示されるように設定します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "5"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 28 for task 29.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-29.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スライド3の写真の下部分をトリミングして、橋だけが表示されるようにします。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "3"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 29 for task 30.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-30.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スライドショーの設定を出席者として参照するように変更します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "8"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 30 for task 31.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-31.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・すべてのスライドに保存されているタイミングをクリアします。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "8"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 31 for task 32.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-32.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スライド3の図をサイズはそのままでリセットして、ソフトネスを「50%」に変更します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "3"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1
        ' Task 32 repeats task 6's after-step and path. The three copies of this pair (tasks 6, 32
        ' and 36) are written out separately, so editing one does not change the others.
        ShikenInfo(oA, oB).QuestionInfo(0).AfterQuestion = 114
        ShikenInfo(oA, oB).QuestionInfo(0).AfterPara1 = GetFolderPath(FolderType.Document) & "\mcastemp.xml"

        ' This increment follows the mcastemp.xml path, keeping it in slot 31 with task 32. oB is
        ' now 32 for task 33.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-33.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ' The second line of the wording carries an on-screen instruction for the candidate. It is
        ' joined with vbCrLf like the photo album task.
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・タイトルスライドからスライドショーの記録を開始します。任意のタイミングを記録します。" & vbCrLf & "　　※操作後、画面下部にタスクバーが表示された場合は、この問題文の部分をクリックしてください。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "8"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 33 for task 34.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-34.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・ノート表示で表示し、表示倍率を「80%」にします。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "1"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 34 for task 35.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-35.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スライド5の8番目のアニメーションを「強調」の「拡大/収縮」、継続時間を「1秒」に変更します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "5"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 35 for task 36.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-36.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スライド4のグラフの壁面に「パステル－茶、アクセント4」のスタイルを適用します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "4"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1
        ' Task 36 is the third and last block with after-step 114 and the mcastemp.xml path,
        ' identical to tasks 6 and 32.
        ShikenInfo(oA, oB).QuestionInfo(0).AfterQuestion = 114
        ShikenInfo(oA, oB).QuestionInfo(0).AfterPara1 = GetFolderPath(FolderType.Document) & "\mcastemp.xml"

        ' This increment follows the after-step pair, so both stay in slot 35 with task 36. oB is
        ' now 36 for task 37.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-37.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スライド2の「使用する機能」の段落後の間隔を「12pt」に設定し、この文字列を元の書式を保持した状態で、スライド3の箇条書きの上に貼り付けます。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "2"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

        ' oB becomes 37 for task 38.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-38.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・プレゼンテーションを画像化プレゼンテーションとして保存します。保存先は［ドキュメント］フォルダー、ファイル名は「堀川めぐり」とします。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ' Task 38 is the fourth task with Skill "7" and the only one of those four with an
        ' after-step.
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "7"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1
        ' The after-step for this task gets a path ending in a wildcard, not a single file.
        ShikenInfo(oA, oB).QuestionInfo(0).AfterQuestion = 114
        ' The ".*" extension matches any file named 堀川めぐり in that folder, whatever format it was
        ' saved in. The base name must match the file name given in the wording.
        ShikenInfo(oA, oB).QuestionInfo(0).AfterPara1 = GetFolderPath(FolderType.Document) & "\堀川めぐり.*"

        ' This increment comes after the wildcard AfterPara1, so that path stays in slot 37. oB is
        ' now 38 for task 39.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-39.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ' The Documents folder and presentation named here match BeforePara2 below, the same file
        ' that task 23 works with. Changing either the wording or the path means changing the
        ' other.
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・［ドキュメント］フォルダーのプレゼンテーション「BPシステム会社案内」のスライド3を再利用して、現在のプレゼンテーションの最後に挿入します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "2"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1
        ' This is the same before-step and the same two paths as task 23. The after-step differs:
        ' 115 here, 114 there.
        ShikenInfo(oA, oB).QuestionInfo(0).BeforeQuestion = 101
        ' BeforePara1 and BeforePara2 repeat task 23's values exactly. They are written out again
        ' rather than shared, so an edit to one block does not reach the other.
        ShikenInfo(oA, oB).QuestionInfo(0).BeforePara1 = SourceDir & "BPシステム会社案内.pptx"
        ShikenInfo(oA, oB).QuestionInfo(0).BeforePara2 = GetFolderPath(FolderType.Document) & "\BPシステム会社案内.pptx"
        ' 115 is used only by this task in the module.
        ShikenInfo(oA, oB).QuestionInfo(0).AfterQuestion = 115
        ' As in task 23, AfterPara1 is taken from BeforePara2, so it must be assigned after
        ' BeforePara2.
        ShikenInfo(oA, oB).QuestionInfo(0).AfterPara1 = ShikenInfo(oA, oB).QuestionInfo(0).BeforePara2

        ' oB becomes 39 for task 40, the last and highest index this module writes.
        oB = oB + 1

        ShikenInfo(oA, oB).QuestionFile = "p05-40.pptx"
        ShikenInfo(oA, oB).Question = "次の操作を実行してください。"
        ShikenInfo(oA, oB).SetsumonCount = 1
        ' This is the last block and leaves oB at 39. No increment follows it.
        ShikenInfo(oA, oB).QuestionInfo(0).Question = "　・スライド3に2列3行の表を挿入します。1列目の見出しに「部門」、2列目の見出しに「応募条件」と入力します。"
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).Keyword2 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID1 = Nothing
        ShikenInfo(oA, oB).QuestionInfo(0).ContextID2 = Nothing
        ' Task 40 is the fifth task with Skill "4", after tasks 6, 19, 24 and 36. Like tasks 19
        ' and 24, it sets no after-step.
        ShikenInfo(oA, oB).QuestionInfo(0).Skill = "4"
        ShikenInfo(oA, oB).QuestionInfo(0).Rank = "A"
        ShikenInfo(oA, oB).QuestionInfo(0).SyouTask = 1
        ShikenInfo(oA, oB).QuestionInfo(0).Point1 = 1

    End Sub

End Module
