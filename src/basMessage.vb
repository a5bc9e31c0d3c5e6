' Holds the user-facing message texts, numeric message IDs and registry value names, plus helpers
' that show message boxes. Each helper whose name ends in ByID turns an ID into text through
' GetMessageByID, then hands it to the string-based helper of the same kind. All dialogs therefore
' go through MsgBox with a style fixed per helper: Yes/No, notice or critical. The registry
' constants are only names; this module does no registry access itself.
Option Strict On
Option Explicit On

Module basMessage
    '-------------------------------------------------------------------------------
    'モジュール：エラー及び情報メッセージ
    'ファイル名：basMessage.bas
    '機能      ：すべてのエラー及び情報メッセージを保持する。
    '-------------------------------------------------------------------------------

    Public Const MID_MSG_COMMON As Integer = 10000
    ''' <summary>
    ''' GetMessageByID returns only placeholder text for this ID and MID_MSG_COMMON. MID_ERR_OLE is
    ''' the only ID that builds a real message.
    ''' </summary>
    Public Const MID_ERR_ As Integer = 20000
    Public Const MID_ERR_OLE As Integer = 20001

    '共通メッセージ
    Public Const MSTR_MSG_SKIP As String = "スキップした問題を表示します。"

    '共通エラーメッセージ
    Public Const MSTR_ERR_ALREADYSTART As String = "既に起動されています。" & vbNewLine & "終了します。"
    Public Const MSTR_ERR_ALREADYSTART_EXCEL As String = "Microsoft Excelが起動されています。" & vbNewLine & "Excelを終了してもよろしいですか？"
    Public Const MSTR_ERR_ALREADYSTART_WORD As String = "Microsoft Wordが起動されています。" & vbNewLine & "Wordを終了してもよろしいですか？"
    Public Const MSTR_ERR_ALREADYSTART_PPT As String = "Microsoft PowerPointが起動されています。" & vbNewLine & "PowerPointを終了してもよろしいですか？"
    Public Const MSTR_ERR_ALREADYSTART_ACCESS As String = "Microsoft Accessが起動されています。" & vbNewLine & "Accessを終了してもよろしいですか？"

    ''' <summary>
    ''' The text is a sentence fragment with no subject, so a caller must put a version or product
    ''' name in front of it before showing it.
    ''' </summary>
    Public Const MSTR_ERR_VERSION As String = "でなければ採点できません。"

    Public Const MSTR_ERR_OFFICEVERSION As String = _
                "Office製品のバージョンが違うため採点できません。"

    Public Const MSTR_ERR_OFFICE As String = _
                "このMOS模擬テストを実行するには、Office製品がパソコンにインストールされている必要があります。"
    Public Const MSTR_ERR_CONFIRM_ENV As String = "申し訳ありませんが、動作環境をご確認の上、再度実行してください。"

    '読込み失敗
    Public Const MSTR_ERR_READHISTORY_SETUP As String = "成績を読み込めませんでした。セットアップを再実行してください。"
    ''' <summary>
    ''' Unlike the SETUP variant, this text asks the user to set up from CD and start the program
    ''' once.
    ''' </summary>
    Public Const MSTR_ERR_READHISTORY_CDSETUP As String = "成績を読み込めませんでした。CDからセットアップし、一度起動してください。"
    ''' <summary>
    ''' The debug variants of the read and save errors tell the user that processing continues
    ''' instead of stopping.
    ''' </summary>
    Public Const MSTR_ERR_READHISTORY_DEBUG As String = "成績を読み込めませんでしたが、デバッグ版なので続行します。"
    '保存失敗
    Public Const MSTR_ERR_SAVEHISTORY_SETUP As String = "成績の保存ができませんでした。セットアップを再実行してください。"
    Public Const MSTR_ERR_SAVEHISTORY_DEBUG As String = "成績の保存ができませんでしたが、デバッグ版なのでレジストリは削除していません。"


    ''' <summary>
    ''' This generic form has no application name, so one must be prefixed to it. The four constants
    ''' below already include their application's name.
    ''' </summary>
    Public Const MSTR_ERR_DIALOGOPEN As String = _
                "が操作中です。ダイアログがオープンされていれば閉じてください。"
    Public Const MSTR_ERR_DIALOGOPEN_EXCEL As String = _
                "EXCELが操作中です。ダイアログがオープンされていれば閉じてください。"
    Public Const MSTR_ERR_DIALOGOPEN_WORD As String = _
                "WORDが操作中です。ダイアログがオープンされていれば閉じてください。"
    Public Const MSTR_ERR_DIALOGOPEN_PPT As String = _
                "PowerPointが操作中です。ダイアログがオープンされていれば閉じてください。"
    Public Const MSTR_ERR_DIALOGOPEN_ACCESS As String = _
                "Accessが操作中です。ダイアログがオープンされていれば閉じてください。"


    'レジストリキー
    Public Const MREG_ROOT As String = "Software\LORVONEX\MOS\"
    ''' <summary>
    ''' These are value names, not full paths. MREG_ROOT ends with a backslash, so a subkey name can
    ''' be appended to it directly to form a key path.
    ''' </summary>
    Public Const MREG_SkillCheckMode As String = "SkillCheckMode"
    Public Const MREG_QuestionCount As String = "QuestionCount"
    Public Const MREG_GoukakuLine As String = "GoukakuLine"
    Public Const MREG_TestTime As String = "TestTime"
    Public Const MREG_StudentNumber As String = "StudentNumber"
    Public Const MREG_StudentName As String = "StudentName"
    Public Const MREG_FinishFlag As String = "FinishFlag"
    Public Const MREG_BunruiNo As String = "BunruiNo"
    Public Const MREG_QuestionNo As String = "QuestionNo"
    Public Const MREG_QuestionNoNow As String = "QuestionNoNow"
    Public Const MREG_RemainTime As String = "RemainTime"
    Public Const MREG_SendFlag As String = "SendFlag"
    Public Const MREG_TestDate As String = "TestDate"
    Public Const MREG_ChapterNo As String = "ChapterNo"
    Public Const MREG_Randum As String = "Randum"
    Public Const MREG_TotalScore As String = "TotalScore"
    Public Const MREG_TotalTime As String = "TotalTime"
    Public Const MREG_DateTime As String = "DateTime"
    Public Const MREG_Number As String = "Number"
    Public Const MREG_ChapterNumber As String = "ChapterNumber"
    Public Const MREG_QuestionNumber As String = "QuestionNumber"
    Public Const MREG_Correct As String = "Correct"
    Public Const MREG_Setsumon As String = "Setsumon"
    Public Const MREG_Mark As String = "Mark"
    Public Const MREG_PNo As String = "PNo"
    Public Const MREG_VERSION As String = "Version"


    ''' <summary>
    ''' The result is MsgBoxResult.Yes or MsgBoxResult.No, and callers branch on that value.
    ''' </summary>
    Public Function MsgBoxYesNoByID(ByVal mid As Integer) As MsgBoxResult
        Return MsgBoxYesNo(GetMessageByID(mid))
    End Function

    Public Function MsgBoxYesNo(ByVal mstr As String) As MsgBoxResult
        ' The Information icon is combined with the Yes/No buttons. The caption comes from the
        ' assembly's Title, the same as in MsgBoxNotice.
        Return MsgBox(mstr, MsgBoxStyle.YesNo Or MsgBoxStyle.Information, My.Application.Info.Title)
    End Function

    Public Function MsgBoxNoticeByID(ByVal mid As Integer) As MsgBoxResult
        Return MsgBoxNotice(GetMessageByID(mid))
    End Function

    Public Function MsgBoxNotice(ByVal mstr As String) As MsgBoxResult
        Return MsgBox(mstr, MsgBoxStyle.OkOnly, My.Application.Info.Title)
    End Function

    Public Function MsgBoxError(ByVal mstr As String) As MsgBoxResult
        ' Unlike the other helpers, this one passes no title, so the caption falls back to
        ' MsgBox's default rather than My.Application.Info.Title.
        Return MsgBox(mstr, MsgBoxStyle.Critical)
    End Function

    Public Function MsgBoxErrorByID(ByVal mid As Integer) As MsgBoxResult
        Return MsgBoxError(GetMessageByID(mid))
    End Function

    ''' <summary>
    ''' Maps an ID to its text through Select Case, and any ID not listed gives an empty string. For
    ''' example, 20001 gives the OLE-busy text, while 12345 gives "", and the ByID helpers would
    ''' show that as an empty dialog.
    ''' </summary>
    Public Function GetMessageByID(ByVal mid As Integer) As String
        Dim mstr As String = ""
        Select Case mid
            Case MID_MSG_COMMON 'Not used
                mstr = "COMMON MESSAGE"
            Case MID_ERR_   'Not used
                mstr = "ERROR MESSAGE"
            Case MID_ERR_OLE
                ' PPTControl.MyApp.Name is read twice every time this ID is requested, so MyApp
                ' must already be set when the message is built. The name appears both in the
                ' opening sentence and in the instruction to activate that application.
                mstr = PPTControl.MyApp.Name & _
                    "が作業中のため採点できません。" & vbCrLf & vbCrLf & _
                    PPTControl.MyApp.Name & _
                    "をアクティブにして作業中の処理を完了させるか､" & vbCrLf & _
                    "開いているダイアログボックスを閉じてから､もう一度次へボタン、" & vbCrLf & _
                    "もしくは採点ボタンをクリックしてください｡ "

        End Select

        Return mstr

    End Function


End Module
