' Declares the program-wide shared state as public module fields that any module can read and
' assign. The module has no procedures, so it sets no order of calls. Only SetupVersion has an
' initializer; every other field starts at its type's default of Nothing, 0 or False until some
' code assigns it.
Option Strict On
Option Explicit On

Module basVariable
    '-------------------------------------------------------------------------------
    'モジュール：共通変数
    'ファイル名：basVariable.bas
    '機能　　　：変数の宣言を行う
    '-------------------------------------------------------------------------------

    '起動されたフォーム
    Public SaveWorkRect As RECT
    Public WorkRect As RECT

    '定数の定義
    'Window Class Name
    Public Const ClassNameIE As String = "IEFrame"
    ''' <summary>
    ''' These Short values 0 and 1 are selector codes for choosing a browser, and the IE window
    ''' class name sits beside them.
    ''' </summary>
    Public Const SetIEBrowser As Short = 0
    Public Const SetDefaultBrowser As Short = 1

    '変数の定義
    Public fMainForm As System.Windows.Forms.Form

    ''' <summary>
    ''' WinWidth is an Object while WinHeight is a Short. Under Option Strict On, any arithmetic or
    ''' comparison on WinWidth needs an explicit conversion first.
    ''' </summary>
    Public WinWidth As Object
    Public WinHeight As Short

    ' システムモーダルのダイアログボックスを操作中にOLEオートメーションで操作すると
    ' エラーが発生し"EXCEL"が無応答になるためエラー発生時に
    ' "EXCEL"もしくは"WORD"が操作を行っていることをユーザーに知らせるメッセージ
    Public OleServerBusyMes As String
    Public ErrorDisplayFlag As Boolean
    Public ErrorDisplayStr As String
    Public DisplayFlag As Boolean

    '-------------------------------------------------------------------------------
    'バージョン関連情報
    Public AppVersion As Short
    Public AppCallTimes As Short
    Public PlatForm As Short
    ''' <summary>
    ''' Version parts are kept as Single, but OSBuild is a Short, so it can only hold values from
    ''' -32768 to 32767.
    ''' </summary>
    Public OSVersion As Single
    Public OSMajorVersion As Single
    Public OSMinorVersion As Single
    Public OSBuild As Short
    Public SetupVersion As String = ""
    '-------------------------------------------------------------------------------

    Public ParentClassName As String
    Public ChildClassName As String
    Public SubFormTitle As String

    Public ProductNameStr As String
    Public OfficeCource As Short
    Public InstallDir As String     '"C:\MSPPT\" + 1～3    
    Public SourceDir As String      '"D:\MSE3~1\R2\EXCEL\A0F0"

    '起動時の基本レジストリキー
    Public BaseKeyName As String

    ' データサイドの読込みが終了し次第、エンドユーザサイドを解放
    Public RandumFlag As Boolean       'ランダムモード時 TRUE
    Public HintMode As Short       '説明モードフラグ

    '部分模範解答実行中
    Public StartDay As String          '実行した日にちの保存
    '-------------------------------------------------------------------------------
    'データファイル
    Public QuestionFileName As String  'ランダムに呼びだされたデータファイル
    ''' <summary>
    ''' Keeping the previous file name next to the current one lets the two be compared after a
    ''' random pick.
    ''' </summary>
    Public PreviousFileName As String  'ランダムに呼び出した前のデータファイル
    '問題の分野
    Public BunruiNo As Short   '区間番号

    '問題
    Public QuestionNo As Short    '実行する問題番号
    Public QuestionNoNow As Short ' 前回の問題番号
    Public QuestionMax As Short                                   '問題数(将来廃止予定)
    Public Position As Short                                      ' 画面の位置

    '問題の説明
    Public SkillLevel As Short        'この問題のスキル


    '-------------------------------------------------------------------------------
    ' 以下、レジストリ保存項目=========================================================
    Public SkillCheckMode As Short
    Public QuestionCount As Short
    Public GoukakuLine As Short
    Public TestTime As String
    Public StudentNumber As String
    Public StudentName As String
    Public FinishFlag As Boolean

    ''' <summary>
    ''' TestTime and RemainTime are strings, so with Option Strict On they must be converted
    ''' explicitly before any time arithmetic.
    ''' </summary>
    Public RemainTime As String        'レジストリ読み込み時のCountTimeに
    Public SendFlag As Boolean         '呼び出し元のフォームから実行 TRUE
    Public PrintFlag As Boolean        '印刷プレビューでの印刷の時 TRUE
    Public SystemPassword As String
    Public DF_RegKeyName As String
    Public DF_RegKey As String
    Public DF_SartKeyword As String
    Public DF_Trial As Boolean

    Public PrintPreviewFlag As Boolean
    Public MyAppActivateFlag As Boolean

    ''' <summary>
    ''' Declared as Object, so with Option Strict On in effect, members cannot be called on it by
    ''' late binding in this file.
    ''' </summary>
    Public WordApp As Object
End Module
