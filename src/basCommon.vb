''' <summary>
''' One task of an exam: its practice file, its heading and up to four instructions.
''' </summary>
Public Class ShikenInfoType
    Public QuestionFile As String
    Public Question As String
    ''' <summary>
    ''' frmQuestion shows the entries QuestionInfo(0) to QuestionInfo(SetsumonCount - 1) after
    ''' Question. The count must therefore stay from 0 to 4, the length of the array below; at 0
    ''' only the heading shows.
    ''' </summary>
    Public SetsumonCount As Short
    ''' <summary>
    ''' All four instructions are created with the task, so code that sets or reads a field of one
    ''' never meets Nothing, even for instructions a task leaves unused.
    ''' </summary>
    Public QuestionInfo() As QuestionInfoType = {New QuestionInfoType, New QuestionInfoType, New QuestionInfoType, New QuestionInfoType}
End Class

''' <summary>
''' One instruction of a task, with the before- and after-steps that MaeSyori and AtoSyori run.
''' </summary>
Public Class QuestionInfoType
    Public Question As String
    Public Keyword1 As String
    Public Keyword2 As String
    Public ContextID1 As Integer
    Public ContextID2 As Integer
    Public Skill As String
    Public Rank As String
    Public SyouTask As Short
    Public Point1 As Short
    Public BeforeQuestion As Integer
    Public BeforePara1 As String = ""
    Public BeforePara2 As String = ""
    Public BeforePara3 As String = ""
    Public BeforePara4 As String = ""
    Public BeforePara5 As String = ""
    Public BeforePara6 As String = ""
    Public AfterQuestion As Integer
    Public AfterPara1 As String = ""
    Public AfterPara2 As String = ""
    Public AfterPara3 As String = ""
    Public AfterPara4 As String = ""
    Public AfterPara5 As String = ""
    Public AfterPara6 As String = ""
End Class

Public Structure RECT
    Public Left As Integer
    Public Top As Integer
    Public Right As Integer
    Public Bottom As Integer
End Structure

Public Structure FILE_INFO
    Public TimeStamp As Date
    Public FileSize As Integer
    Public FileVersion As String
    Public ProductVersion As String
End Structure

Public Structure VS_FIXEDFILEINFO
    Public dwSignature As Integer
    Public dwFileVersionMS As Integer
    Public dwFileVersionLS As Integer
    Public dwProductVersionMS As Integer
    Public dwProductVersionLS As Integer
End Structure

Public Structure SECURITY_ATTRIBUTES
    Public nLength As Integer
End Structure

Public Structure SHFILEOPSTRUCT
    Public hWnd As Integer
    Public wFunc As Integer
    Public pFrom As String
    Public pTo As String
    Public fFlags As Short
End Structure

Module basCommon
    '-------------------------------------------------------------------------------
    'モジュール：共通宣言
    '機能　　　：問題表、採点結果、状態とWindowsの定数
    '-------------------------------------------------------------------------------

    '採点結果
    Public Q1 As Boolean

    '問題表
    Public ShikenInfo(CourceNum - 1, QuestionNum - 1) As ShikenInfoType
    ''' <summary>
    ''' The number of tasks used in each exam. QuestionNo runs from 0 to this minus 1, and
    ''' frmQuestion shows the score once the task at this minus 1 has been graded.
    ''' </summary>
    Public CourceQuestionNum(CourceNum - 1) As Short

    ' 0 終了、1 起動済みまたは問題を閉じた、2 問題を表示中
    Public ApplState As Short

    'レイアウト後のPowerPointのウィンドウ
    Public StartRect_X As Single
    Public StartRect_Y As Single
    Public StartRect_Width As Single
    Public StartRect_Height As Single

    Public Const constTask1 As Short = 1
    Public Const constai1 As Short = 1
    Public Const constCopyFile As Integer = 101
    Public Const constCheckFile As Integer = 114
    Public Const constSupport As Integer = 115
    Public Const constOption As Integer = 167
    Public Const constPageMode As Integer = 176

    Public Enum FolderType
        Document = 5
    End Enum

    Public Enum RegRoot
        ''' <summary>
        ''' &amp;H80000001 is an Integer literal and so negative, -2147483647, the same 32-bit
        ''' pattern that the registry functions take for that root.
        ''' </summary>
        HKEY_CURRENT_USER = &H80000001
    End Enum

    Public Const HKEY_CLASSES_ROOT As Integer = &H80000000
    Public Const HKEY_CURRENT_USER As Integer = &H80000001
    Public Const HKEY_LOCAL_MACHINE As Integer = &H80000002
    Public Const REG_SZ As Integer = 1
    Public Const REG_EXPAND_SZ As Integer = 2
    Public Const REG_BINARY As Integer = 3
    Public Const REG_DWORD As Integer = 4
    Public Const REG_MULTI_SZ As Integer = 7
    Public Const REG_OPTION_NON_VOLATILE As Integer = 0
    Public Const KEY_SET_VALUE As Integer = &H2
    Public Const ERROR_SUCCESS As Integer = 0
    Public Const MAX_PATH As Integer = 260
    Public Const CSIDL_LOCAL_APPDATA As Integer = &H1C
    Public Const WM_CLOSE As Integer = &H10
    Public Const PROCESS_TERMINATE As Integer = &H1
    ''' <summary>
    ''' The FOF_ values are bits for SHFILEOPSTRUCT.fFlags. Or-ing the three gives &amp;H414, 1044,
    ''' which still fits the Short field.
    ''' </summary>
    Public Const FO_DELETE As Integer = &H3
    Public Const FOF_SILENT As Integer = &H4
    Public Const FOF_NOCONFIRMATION As Integer = &H10
    Public Const FOF_NOERRORUI As Integer = &H400

    Sub New()
        ' A module's Sub New runs once, before the first use of any member, so every task object
        ' exists before anything reads or fills ShikenInfo.
        For i As Integer = 0 To CourceNum - 1
            For j As Integer = 0 To QuestionNum - 1
                ShikenInfo(i, j) = New ShikenInfoType
            Next
        Next
    End Sub

    '採点の前に開いているダイアログボックスを閉じる
    Public Sub CloseModalDialogs()
        ' #32770 is the class name Windows gives standard dialog boxes and message boxes, so these
        ' are found by class rather than by caption.
        CloseWindowByClassName("#32770")
    End Sub
End Module
