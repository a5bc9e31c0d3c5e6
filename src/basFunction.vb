' Collects helper routines for a Windows desktop program: a numeric tolerance check, a deferred
' error message, registry reads and writes through Win32 calls, window and process control by
' class name or title, file and folder checks that resolve relative names against the Documents
' folder, file version reading, text file keyword searches and ZIP extraction through the java.io
' and java.util.zip classes. ErrorReport stores a message and ErrorReportDisp shows it later, so
' they are meant to be called in that order. The registry wrappers share one shape: open or create
' a key, read or write through QueryValueEx or SetValueEx, close the handle, and return the Win32
' status, with 3 when the key could not be opened. Most routines catch errors with On Error and
' report failure through a False, zero or empty result rather than an exception.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.IO

Module basFunction
	
	''' <summary>
	''' Holds the text last shown by CompareData.
	''' </summary>
	Private msg As String
	''' <summary>
	''' Returns True when CheckValue lies in the closed band CompValue ± ErrorValue. For example,
	''' with CompValue 10 and ErrorValue 0.5, a CheckValue of 10.4 or 10.5 gives True and 10.6 gives
	''' False. A negative ErrorValue makes the band empty, so the result is always False.
	''' </summary>
	Public Function ValueCheckWithError(ByVal CheckValue As Double, ByVal CompValue As Double, ByVal ErrorValue As Double) As Boolean
		On Error Resume Next
		
		If (CheckValue <= CompValue + ErrorValue) And (CheckValue >= CompValue - ErrorValue) Then
			ValueCheckWithError = True
		Else
			ValueCheckWithError = False
		End If
	End Function
	
	''' <summary>
	''' Only stores the text. Nothing is shown until ErrorReportDisp runs, and a second call before
	''' then replaces the first message.
	''' </summary>
	Public Sub ErrorReport(ByRef DispStr As String)
		
		ErrorDisplayStr = DispStr
		
	End Sub
	''' <summary>
	''' Clears the stored text whether or not it was shown, so a message held back by
	''' ErrorDisplayFlag is dropped rather than kept for later.
	''' </summary>
	Public Sub ErrorReportDisp()
		
		If (ErrorDisplayFlag = True) And (Len(ErrorDisplayStr) > 0) Then
			MsgBox(ErrorDisplayStr)
		End If
		ErrorDisplayStr = ""
	End Sub
	
	Private Function DbgMsgBox(ByRef Prompt As Object) As Short
		DbgMsgBox = MsgBox(Prompt)
	End Function
	
	''' <summary>
	''' Shows the message only while DisplayFlag is True.
	''' </summary>
	Private Sub UserMessage(ByRef MessageStr As String)
		On Error Resume Next
		If DisplayFlag = False Then Exit Sub
		
		MsgBox(MessageStr)
	End Sub
	
	''' <summary>
	''' Writes one value to a key handle that is already open. REG_SZ text gets a Chr(0) appended,
	''' and the length passed counts it, so "abc" is written with length 4. REG_DWORD data is
	''' converted to Integer and written as 4 bytes. For any other type nothing is written and
	''' lResult keeps its default of 0.
	''' </summary>
	Public Function SetValueEx(ByVal hKey As Integer, ByRef sValueName As String, ByRef lType As Integer, ByRef vValue As Object) As Integer
		Dim lValue As Integer
		Dim sValue As String
		Dim lResult As Integer
		
		On Error Resume Next
		Select Case lType
			Case REG_SZ
				sValue = vValue & Chr(0)
				lResult = RegSetValueExString(hKey, sValueName, 0, lType, sValue, Len(sValue))
			Case REG_DWORD
				lValue = vValue
				lResult = RegSetValueExLong(hKey, sValueName, 0, lType, lValue, 4)
		End Select
		SetValueEx = lResult
	End Function
	
	''' <summary>
	''' Reads a value in two calls. The first passes no buffer, so the API reports only the type and
	''' the size in cch. The second reads into a buffer of that size. For REG_SZ, the last
	''' character, which is the terminator counted in cch, is cut off with Left. Types other than
	''' REG_SZ and REG_DWORD return -1 and leave vValue unchanged.
	''' </summary>
	Public Function QueryValueEx(ByVal lhKey As Integer, ByVal szValueName As String, ByRef vValue As Object) As Integer
		Dim cch As Integer
		Dim lrc As Integer
		Dim lType As Integer
		Dim lValue As Integer
		Dim sValue As String
		
		On Error Resume Next
		
		'Determine the size and type of data to be read
		On Error GoTo QueryValueExError
		lrc = RegQueryValueExNULL(lhKey, szValueName, 0, lType, 0, cch)
		' Error 5 is raised only to jump to QueryValueExError. The nonzero status already in lrc
		' is what the caller receives.
		If lrc <> 0 Then Error 5
		
		Select Case lType
			'For strings
			Case REG_SZ
				sValue = New String(Chr(0), cch)
				lrc = RegQueryValueExString(lhKey, szValueName, 0, lType, sValue, cch)
				If lrc = 0 Then
					vValue = Left(sValue, cch - 1)
				Else
					vValue = Nothing
				End If
				'For DWORDS
			Case REG_DWORD
				lrc = RegQueryValueExLong(lhKey, szValueName, 0, lType, lValue, cch)
				If lrc = 0 Then
					vValue = lValue
				End If
			Case REG_BINARY, REG_EXPAND_SZ, REG_MULTI_SZ
				'not implemented
				lrc = -1
			Case Else
				lrc = -1
		End Select
QueryValueExExit: 
		QueryValueEx = lrc
		Exit Function
QueryValueExError: 
		Resume QueryValueExExit

	End Function
	
	''' <summary>
	''' Reports whether a Version value can be read from the product's subkey under
	''' HKEY_LOCAL_MACHINE. The test passes when the value exists and its text does not begin with a
	''' dot. IndexOf returns -1 when there is no dot, so "3" passes as well as "3.1", while ".5"
	''' fails. A missing key or value leaves data as Nothing and gives False.
	''' </summary>
	Public Function regtest() As Boolean
		On Error Resume Next
		
		Dim ret As Integer
		Dim phKey As Integer
		Dim sSubKeyName As String
		Dim sValueName As String
		Dim data As Object
		
		data = Nothing
		sSubKeyName = Nothing
		sValueName = Nothing
		
		sSubKeyName = "Software\LORVONEX\MOS\" & ProductNameStr & "\"
		
		sValueName = "Version"
		ret = RegOpenKeyEx(HKEY_LOCAL_MACHINE, sSubKeyName, 0, 1, phKey)
		ret = QueryValueEx(phKey, sValueName, data)
		
		If (Not (data Is Nothing) AndAlso (data.ToString.IndexOf(".") <> 0)) Then
			regtest = True
		Else
			regtest = False
		End If
		ret = RegCloseKey(phKey)
	End Function
	
	''' <summary>
	''' Opens the subkey, reads through QueryValueEx and closes the key again, so the caller never
	''' holds a handle. Returns QueryValueEx's status, or 3 when the subkey cannot be opened. The
	''' result of the close is discarded.
	''' </summary>
	Public Function RegOpenQueryValue(ByVal KEY As Integer, ByVal szSubKeyName As String, ByVal szValueName As String, ByRef vValue As Object) As Integer
		Dim lrc As Integer
		Dim lhKey As Integer
		Dim lrc2 As Integer
		Dim sValue As Object
		Dim lType As Integer
		
		On Error Resume Next
		sValue = Nothing
		lrc = RegOpenKeyEx(KEY, szSubKeyName, 0, 1, lhKey)
		If 0 = lrc Then
			lrc2 = QueryValueEx(lhKey, szValueName, vValue)
			lrc = RegCloseKey(lhKey)
		Else
			lrc2 = 3
		End If
		RegOpenQueryValue = lrc2
	End Function
	
	''' <summary>
	''' Same shape as RegOpenQueryValue, but the key is opened with KEY_SET_VALUE and the write goes
	''' through SetValueEx. Returns SetValueEx's status, or 3 when the open fails.
	''' </summary>
	Public Function RegOpenSetValue(ByVal KEY As Integer, ByVal szSubKeyName As String, ByVal szValueName As String, ByVal lType As Integer, ByRef vValue As Object) As Integer
		Dim lrc As Integer
		Dim lhKey As Integer
		Dim lrc2 As Integer
		Dim sValue As Object
		
		On Error Resume Next
		sValue = Nothing
		
		lrc = RegOpenKeyEx(KEY, szSubKeyName, 0, KEY_SET_VALUE, lhKey)
		If 0 = lrc Then
			lrc2 = SetValueEx(lhKey, szValueName, lType, vValue)
			lrc = RegCloseKey(lhKey)
		Else
			lrc2 = 3
		End If
		RegOpenSetValue = lrc2
	End Function
	
	''' <summary>
	''' Same shape again, deleting szValueName with RegDeleteValue. Returns its status, or 3 when
	''' the open fails.
	''' </summary>
	Public Function RegOpenDeleteValue(ByVal KEY As Integer, ByVal szSubKeyName As String, ByVal szValueName As String) As Integer
		Dim lrc As Integer
		Dim lhKey As Integer
		Dim lrc2 As Integer
		
		On Error Resume Next
		lrc = RegOpenKeyEx(KEY, szSubKeyName, 0, KEY_SET_VALUE, lhKey)
		If 0 = lrc Then
			lrc2 = RegDeleteValue(lhKey, szValueName)
			lrc = RegCloseKey(lhKey)
		Else
			lrc2 = 3
		End If
		RegOpenDeleteValue = lrc2
	End Function
	
	''' <summary>
	''' Passes GetSystemMetrics index 62 when HV is 0 and index 61 for any other value.
	''' </summary>
	Public Function GetScreenDot(ByRef HV As Object) As Object
		On Error Resume Next
		
		If HV = 0 Then
			GetScreenDot = GetSystemMetrics(62)
		Else
			GetScreenDot = GetSystemMetrics(61)
		End If
	End Function
	
	''' <summary>
	''' Waits until more than nSecond seconds have passed by VB.Timer, which counts seconds since
	''' midnight.
	''' </summary>
	Public Sub WaitSecond(ByRef nSecond As Double)
		Dim nTime As Double
		Dim l As Integer
		
		nTime = VB.Timer()
		For l = 1 To 100000000
			' DoEvents keeps the form responsive while waiting. Past midnight nTime moves back one
			' day, as in Pause. The loop also stops after 100000000 passes.
			Application.DoEvents()
			If VB.Timer() < nTime Then nTime = nTime - 86400
			If VB.Timer() - nTime > nSecond Then Exit For
		Next l
	End Sub
	
	''' <summary>
	''' Does the same wait as WaitSecond but without DoEvents, so no window messages are handled
	''' until it returns. Stepping t back 86400 keeps the elapsed time right across midnight. For
	''' example, t = 86399.5 and Timer = 0.5 become t = -0.5, which gives 1 second.
	''' </summary>
	Public Sub Pause(ByVal nSecond As Single)
		On Error Resume Next
		
		Dim t As Single
		t = VB.Timer()
		Do While VB.Timer() - t < nSecond
			If VB.Timer() < t Then t = t - 86400
		Loop 
	End Sub
	''' <summary>
	''' Finds a top-level window by class name, title or both, gets the process that owns it and
	''' ends that process. The code read by GetExitCodeProcess is passed as the exit code. If both
	''' arguments are empty, nothing is searched. Only the process of the first matching window is
	''' ended.
	''' </summary>
	Public Sub TerminateApplication(ByVal strClassName As String, ByVal strWindowTitle As String)
		Dim Status As Integer
		Dim hWnd As Integer
		Dim hProcess As Integer
		Dim iRet As Integer
		Dim PID As Integer
		Dim ExitCode As Integer
		
		On Error Resume Next
		On Error GoTo ExitCode
		If strClassName = vbNullString And strWindowTitle = vbNullString Then
			Exit Sub
		End If
		hWnd = FindWindow(strClassName, strWindowTitle)
		If hWnd <> 0 Then
			iRet = GetWindowThreadProcessId(hWnd, PID)
			hProcess = OpenProcess(PROCESS_TERMINATE, 0, PID)
			Status = GetExitCodeProcess(hProcess, ExitCode)
			Status = TerminateProcess(hProcess, ExitCode)
			Status = CloseHandle(hProcess)
		End If
ExitCode: 
	End Sub
	''' <summary>
	''' Finds a window as TerminateApplication does and sends it message &amp;H412 with zero
	''' parameters. The reply is ignored.
	''' </summary>
	Public Sub DetectWindow(ByVal strClassName As String, ByVal strWindowTitle As String)
		Dim Status As Integer
		Dim hWnd As Integer
		
		On Error GoTo ExitCode
		If strClassName = vbNullString And strWindowTitle = vbNullString Then
			Exit Sub
		End If
		hWnd = FindWindow(strClassName, strWindowTitle)
		If hWnd <> 0 Then
			Status = SendMessage(hWnd, &H412, 0, 0)
		End If
ExitCode: 
	End Sub
	
	
	Public Sub GetOSVersion()
		On Error Resume Next
		Exit Sub
	End Sub
	
	''' <summary>
	''' Asks the shell for the folder named by CSIDL in a MAX_PATH buffer and keeps the text before
	''' the first Chr(0). Any error jumps past the assignment, so the result stays Nothing.
	''' </summary>
	Public Function GetFolderPath(ByVal CSIDL As Integer) As String
		Dim pth As New Compatibility.VB6.FixedLengthString(MAX_PATH)
		Dim ret As Integer
		
		
		On Error GoTo ErrExit
		ret = SHGetFolderPath(0, CSIDL, 0, 0, pth.Value)
		GetFolderPath = VB.Left(pth.Value, InStr(pth.Value, Chr(0)) - 1)
		
ErrExit: 
	End Function
	
	
	'ページファイル、一時ファイル、Undo ファイルなどの不要なファイルを完全に削除する
	Public Function RemoveFolder(ByVal FolderName As String, Optional ByVal hWnd As Integer = 0) As Integer
		
		' Deletes FolderName through SHFileOperation with no confirmation, progress or error
		' dialogs. The source list in pFrom must end with two nulls, and the added vbNullChar
		' supplies one of them. Returns the SHFileOperation result. An empty name returns 0 and
		' deletes nothing.
		On Error Resume Next
		If FolderName = vbNullString Then Exit Function
		
		Dim sh As New SHFILEOPSTRUCT
		With sh
			.hWnd = hWnd
			.fFlags = FOF_NOERRORUI Or FOF_SILENT Or FOF_NOCONFIRMATION
			.wFunc = FO_DELETE
			.pFrom = FolderName & vbNullChar
			.pTo = vbNullChar
		End With
		
		RemoveFolder = SHFileOperation(sh)
		
		
	End Function
	
	''' <summary>
	''' Checks with Dir and the Directory attribute after resolving the name. For example, "Data"
	''' with a Documents folder of C:\Users\x\Documents is checked as C:\Users\x\Documents\Data. An
	''' empty name, or any error such as a failed folder lookup, gives False.
	''' </summary>
	Public Function FolderExist(ByVal FolderName As String) As Boolean
		Dim ret As Integer
		Dim pth As New Compatibility.VB6.FixedLengthString(MAX_PATH)
		Dim i As Integer
		Dim s As String
		
		On Error GoTo NonExit
		If FolderName = vbNullString Then Exit Function
		
		' A path containing ":" or "\\", or a rooted one, is used as given. Any other path is joined
		' to the Documents folder with exactly one backslash between them.
		If (InStr(FolderName, ":") <> 0) Or (InStr(FolderName, "\\") <> 0) Or Path.IsPathRooted(FolderName) Then
			s = FolderName
		Else
			ret = SHGetFolderPath(0, FolderType.Document, 0, 0, pth.Value)
			s = Left(pth.Value, InStr(pth.Value, Chr(0)) - 1)
			' The four branches cover whether the base ends in a backslash and whether the name
			' starts with one, so "\Data" and "Data" both join to the same path.
			If Right(s, 1) = "\" Then
				If Left(FolderName, 1) = "\" Then
					s = s & Mid(FolderName, 2)
				Else
					s = s & FolderName
				End If
			Else
				If Left(FolderName, 1) = "\" Then
					s = s & FolderName
				Else
					s = s & "\" & FolderName
				End If
			End If
		End If
		
		' Dir returns an empty string when nothing matches.
		If Dir(s, FileAttribute.Directory) <> vbNullString Then
			FolderExist = True
		Else
			FolderExist = False
		End If
		Exit Function
NonExit: 
		FolderExist = False
	End Function
	
	''' <summary>
	''' Uses the same path rules as FolderExist, but gets the Documents folder from GetFolderPath
	''' and checks with the Normal attribute. An empty name or any error gives False.
	''' </summary>
	Public Function FileExist(ByVal FileName As String) As Boolean
		Dim ret As Integer
		Dim pth As New Compatibility.VB6.FixedLengthString(MAX_PATH)
		Dim s As String
		
		On Error GoTo NonExit
		
		If FileName = vbNullString Then Exit Function
		
		If (InStr(FileName, ":") <> 0) Or (InStr(FileName, "\\") <> 0) Or Path.IsPathRooted(FileName) Then
			s = FileName
		Else
			s = GetFolderPath(FolderType.Document)
			If Right(s, 1) = "\" Then
				If Left(FileName, 1) = "\" Then
					s = s & Mid(FileName, 2)
				Else
					s = s & FileName
				End If
			Else
				If Left(FileName, 1) = "\" Then
					s = s & FileName
				Else
					s = s & "\" & FileName
				End If
			End If
		End If
		If Dir(s, FileAttribute.Normal) <> vbNullString Then
			FileExist = True
		Else
			FileExist = False
		End If
		Exit Function
NonExit: 
		FileExist = False
		
	End Function
	
	'ホームページ化を確認するためのホームページを検出する
	Public Function FileExistHtm(ByVal FileName As String) As Boolean
		' Returns True if FileName with .htm, .html, .mht or .mhtml appended exists under
		' FileExist's path rules. VB's Or evaluates all four checks rather than stopping at the
		' first hit.
		On Error GoTo NonExit
		If FileExist(FileName & ".htm") Or FileExist(FileName & ".html") Or FileExist(FileName & ".mht") Or FileExist(FileName & ".mhtml") Then
			FileExistHtm = True
		Else
			FileExistHtm = False
		End If
		Exit Function
NonExit: 
		FileExistHtm = False
	End Function
	
	''' <summary>
	''' Takes the first window of class IEFrame and reports whether its title contains FileName,
	''' compared without regard to case. Only that one window is checked. With no such window, or an
	''' empty name, the result is False.
	''' </summary>
	Public Function BrowserPreview(ByVal FileName As String) As Boolean
		Dim ret As Integer
		Dim hwnd As Integer
		' Len of the value is passed to GetWindowText as the buffer's capacity of 516 characters.
		Dim title As New Compatibility.VB6.FixedLengthString(516)
		Dim s As String
		
		On Error GoTo NonExit
		If FileName = vbNullString Then Exit Function
		
		hwnd = FindWindow("IEFrame", vbNullString)
		If hwnd <> 0 Then
			ret = GetWindowText(hwnd, title.Value, Len(title.Value))
			s = Left(title.Value, InStr(title.Value, Chr(0)) - 1)
			If InStr(LCase(s), LCase(FileName)) > 0 Then
				BrowserPreview = True
			End If
		End If
		Exit Function
NonExit: 
		BrowserPreview = False
	End Function
	
	
	
	''' <summary>
	''' Mode 0 points the default values of the .htm and .html keys under HKEY_CLASSES_ROOT at
	''' htmlfile, saving each earlier non-empty value in a Static variable. Mode 1 writes the saved
	''' values back. The statics last for the whole process. Mode 1 therefore does nothing until
	''' mode 0 has saved both values, and a repeated mode 0 call replaces the saved value with
	''' whatever is set at that moment.
	''' </summary>
	Public Sub ChangeDefaultBrowser(ByVal ChangeMode As Short)
		Static htmSecondlevelBK As String = vbNullString
		Static htmlSecondlevelBK As String = vbNullString
		Dim phKey As Integer
		Dim ret As Integer
		Dim ValueName As String
		Dim sSubKeyName As String
		Dim htmSecondlevel As String
		Dim htmlSecondlevel As String
		
		On Error GoTo ExitCode
		If ChangeMode = 1 And (htmSecondlevelBK = vbNullString Or htmlSecondlevelBK = vbNullString) Then Exit Sub
		
		If ChangeMode = 0 Then
			sSubKeyName = "htmlfile"
			ret = RegOpenKeyEx(HKEY_CLASSES_ROOT, ".htm", 0, &H3F, phKey)
			' Whether the key opened is judged by phKey, not by ret.
			If phKey <> 0 Then
				ret = QueryValueEx(phKey, vbNullString, htmSecondlevel)
				If htmSecondlevel <> vbNullString Then htmSecondlevelBK = htmSecondlevel
				' The length counts the terminator, so for htmlfile it is 9.
				ret = RegSetValueExString(phKey, vbNullString, 0, REG_SZ, sSubKeyName, Len(sSubKeyName & Chr(0)))
				ret = RegCloseKey(phKey)
			End If
			ret = RegOpenKeyEx(HKEY_CLASSES_ROOT, ".html", 0, &H3F, phKey)
			If phKey <> 0 Then
				ret = QueryValueEx(phKey, vbNullString, htmlSecondlevel)
				If htmlSecondlevel <> vbNullString Then htmlSecondlevelBK = htmlSecondlevel
				ret = RegSetValueExString(phKey, vbNullString, 0, REG_SZ, sSubKeyName, Len(sSubKeyName & Chr(0)))
				ret = RegCloseKey(phKey)
			End If
		ElseIf ChangeMode = 1 Then 
			ret = RegOpenKeyEx(HKEY_CLASSES_ROOT, ".htm", 0, &H3F, phKey)
			' Each restore writes and closes the key only when there is both a handle and a saved
			' value, because everything after the colon belongs to the single-line If.
			If phKey <> 0 And htmSecondlevelBK <> vbNullString Then ret = RegSetValueExString(phKey, vbNullString, 0, REG_SZ, htmSecondlevelBK, Len(htmSecondlevelBK & Chr(0))) : ret = RegCloseKey(phKey)
			ret = RegOpenKeyEx(HKEY_CLASSES_ROOT, ".html", 0, &H3F, phKey)
			If phKey <> 0 And htmlSecondlevelBK <> vbNullString Then ret = RegSetValueExString(phKey, vbNullString, 0, REG_SZ, htmlSecondlevelBK, Len(htmlSecondlevelBK & Chr(0))) : ret = RegCloseKey(phKey)
		End If
		Exit Sub
ExitCode: 
		' The error path closes whichever key was opened last.
		If phKey <> 0 Then ret = RegCloseKey(phKey)
		Exit Sub
	End Sub
	
	''' <summary>
	''' Returns True only when RegDeleteKey returns ERROR_SUCCESS; otherwise the result stays False.
	''' </summary>
	Function DeleteKey() As Boolean
		Dim ret As Integer
		
		On Error Resume Next
		ret = RegDeleteKey(HKEY_CURRENT_USER, BaseKeyName)
		If ret = ERROR_SUCCESS Then
			DeleteKey = True
		End If
	End Function
	
	''' <summary>
	''' Reads a string under HKEY_CURRENT_USER, creating Section if it does not exist. The first
	''' query asks only for the size. A size of at most 1, as for a missing value, writes an empty
	''' string so the value exists afterwards. Otherwise the text is read and cut at the first
	''' Chr(0). Data is changed and True returned only when a non-empty string was read.
	''' </summary>
	Public Function GetKeyValue(ByVal Section As String, ByVal Key As String, ByRef Data As String) As Boolean
		Dim ret As Integer
		Dim cbData As Integer
		Dim hKey As Integer
		Dim dwDisposition As Integer
		Dim secattr As SECURITY_ATTRIBUTES
		Dim r As Integer
		Dim strData As String = ""
		
		On Error GoTo ExitCode
		If Section = vbNullString Or Key = vbNullString Then
			Data = vbNullString
			GetKeyValue = False
			Exit Function
		End If
		ret = RegCreateKeyEx(HKEY_CURRENT_USER, Section, 0, vbNullChar, REG_OPTION_NON_VOLATILE, &H3F, secattr, hKey, dwDisposition)
		If ret = ERROR_SUCCESS Then
			ret = RegQueryValueExLong(hKey, Key, 0, REG_SZ, 0, cbData)
			If cbData <= 1 Then
				strData = ""
				ret = RegSetValueExString(hKey, Key, 0, REG_SZ, strData, Len(strData & Chr(0)))
			Else
				strData = New String(Chr(0), cbData)
				ret = RegQueryValueExString(hKey, Key, 0, REG_SZ, strData, cbData)
				strData = Left(strData, InStr(strData, Chr(0)) - 1)
			End If
		End If
		r = RegCloseKey(hKey)
		
		If strData <> vbNullString Then
			Data = strData
			GetKeyValue = True
		End If
		Exit Function
ExitCode: 
		If hKey <> 0 Then r = RegCloseKey(hKey)
		GetKeyValue = False
	End Function
	
	''' <summary>
	''' Creates Section under HKEY_CURRENT_USER if needed and writes Data as REG_SZ. If any argument
	''' is empty, it returns False without touching the registry. True means only that no error was
	''' raised, because the statuses in ret are not checked.
	''' </summary>
	Public Function SetKeyValue(ByVal Section As String, ByVal Key As String, ByVal Data As String) As Boolean
		Dim ret As Integer
		Dim hKey As Integer
		Dim dwDisposition As Integer
		Dim secattr As SECURITY_ATTRIBUTES
		Dim retval As Boolean
		
		On Error GoTo ExitCode
		If Section = vbNullString Or Key = vbNullString Or Data = vbNullString Then
			SetKeyValue = retval
			Exit Function
		End If
		ret = RegCreateKeyEx(HKEY_CURRENT_USER, Section, 0, vbNullChar, REG_OPTION_NON_VOLATILE, &H3F, secattr, hKey, dwDisposition)
		If ret = ERROR_SUCCESS Then
			ret = RegSetValueExString(hKey, Key, 0, REG_SZ, Data, Len(Data & Chr(0)))
		End If
		ret = RegCloseKey(hKey)
		SetKeyValue = True
		Exit Function
ExitCode: 
		If hKey <> 0 Then ret = RegCloseKey(hKey)
		SetKeyValue = retval
	End Function
	
	''' <summary>
	''' Fills FileInfo with the file's modified time and size, then, if the file has version data,
	''' its file and product versions as four dotted numbers. Each 32-bit field holds two 16-bit
	''' parts: the high part is taken with \ &amp;H10000 and the low part with And &amp;HFFFF. For
	''' example, MS = &amp;H20005 and LS = &amp;H1 give 2.5.0.1. A file without version data keeps
	''' empty version strings and still returns True. A missing file raises in FileDateTime and
	''' returns False.
	''' </summary>
	Public Function Get_File_Info(ByVal strFileName As String, ByRef FileInfo As FILE_INFO) As Boolean
		Dim lpDummy As Integer
		Dim lpQueryLen As Integer
		Dim lpBuffer As Integer
		Dim llStruct As Integer
		Dim VFF As VS_FIXEDFILEINFO
		Dim lpData() As Byte
		
		'*** バージョン情報を持たないファイルの場合
		
		On Error GoTo ExitCode
		FileInfo.TimeStamp = FileDateTime(strFileName)
		FileInfo.FileSize = FileLen(strFileName)
		FileInfo.FileVersion = vbNullString
		FileInfo.ProductVersion = vbNullString
		
		lpQueryLen = GetFileVersionInfoSize(strFileName, lpDummy)
		If lpQueryLen > 0 Then
			ReDim lpData(lpQueryLen - 1)
			llStruct = GetFileVersionInfo(strFileName, 0&, lpQueryLen, lpData(0))
			llStruct = VerQueryValue(lpData(0), "\", lpBuffer, lpDummy)
			' Copies the fixed-size block that VerQueryValue points to into VFF, starting at its
			' first field.
			MoveMemory(VFF.dwSignature, lpBuffer, Len(VFF))
			
			With FileInfo
				.FileVersion = ((VFF.dwFileVersionMS \ &H10000&) And &HFFFF&) & "." & (VFF.dwFileVersionMS And &HFFFF) & "." & ((VFF.dwFileVersionLS \ &H10000&) And &HFFFF&) & "." & (VFF.dwFileVersionLS And &HFFFF)
				.ProductVersion = ((VFF.dwProductVersionMS \ &H10000&) And &HFFFF&) & "." & (VFF.dwProductVersionMS And &HFFFF) & "." & ((VFF.dwProductVersionLS \ &H10000&) And &HFFFF&) & "." & (VFF.dwProductVersionLS And &HFFFF)
			End With
		End If
		Get_File_Info = True
		Exit Function
ExitCode: 
	End Function
	
	
	
	''' <summary>
	''' Posts WM_CLOSE to the first window of that class and returns without waiting. Whether the
	''' window closes is up to the window itself.
	''' </summary>
	Public Function CloseWindowByClassName(ByVal ClassName As String) As Integer
		Dim hwnd As Integer
		Dim cp As String
		
		On Error Resume Next
		cp = vbNullString
		hwnd = FindWindow(ClassName, cp)
		If hwnd > 0 Then PostMessage(hwnd, WM_CLOSE, 0, 0)
	End Function
	
	''' <summary>
	''' Returns 0 when Get_File_Info fails or raises.
	''' </summary>
	Public Function Get_File_Size(ByVal strFileName As String) As Integer
		Dim FileInfo As FILE_INFO
		
		On Error GoTo ExitCode
		Get_File_Size = 0
		If Get_File_Info(strFileName, FileInfo) Then
			Get_File_Size = FileInfo.FileSize
		End If
		Exit Function
ExitCode: 
	End Function
	''' <summary>
	''' Reads a numeric string from HKEY_LOCAL_MACHINE with the same size-then-read steps as
	''' GetKeyValue. Any non-empty Data is then XORed with the fixed value in cp and formatted to 11
	''' digits after the DF_SartKeyword prefix; for example, 123 would format as 00000000123. This
	''' also applies to a value the caller passed in when nothing was read. Xor on Doubles converts
	''' both operands to Long first. Text that is not numeric raises in CDbl and returns False.
	''' </summary>
	Public Function GetSartCode(ByVal Section As String, ByVal Key As String, ByRef Data As String) As Boolean
		Dim ret As Integer
		Dim cbData As Integer
		Dim hKey As Integer
		Dim dwDisposition As Integer
		Dim secattr As SECURITY_ATTRIBUTES
		Dim cp As Double
		Dim strData As String
		Dim strval As Double
		Dim nval As Double
		
		On Error GoTo ExitCode
		If Section = vbNullString Or Key = vbNullString Then
			Data = vbNullString
			GetSartCode = False
			Exit Function
		End If
		ret = RegCreateKeyEx(HKEY_LOCAL_MACHINE, Section, 0, vbNullChar, REG_OPTION_NON_VOLATILE, -1, secattr, hKey, dwDisposition)
		If ret = ERROR_SUCCESS Then
			ret = RegQueryValueEx(hKey, Key, 0, REG_SZ, 0, cbData)
			If cbData <= 1 Then
				strData = ""
				ret = RegSetValueEx(hKey, Key, 0, REG_SZ, strData, Len(strData & Chr(0)))
			Else
				strData = New String(Chr(0), cbData)
				ret = RegQueryValueEx(hKey, Key, 0, REG_SZ, strData, cbData)
				strData = Left(strData, InStr(strData, Chr(0)) - 1)
			End If
		End If
		ret = RegCloseKey(hKey)
		
		If strData <> vbNullString Then
			Data = strData
			GetSartCode = True
		End If
		
		If Data <> vbNullString Then
			cp = 759165283
			
			nval = CDbl(Data)
			Data = DF_SartKeyword & VB6.Format(cp Xor nval, "00000000000")
		End If
		
		Exit Function
ExitCode: 
		If hKey <> 0 Then ret = RegCloseKey(hKey)
		GetSartCode = False
	End Function
	''' <summary>
	''' Accepts only a 17-character code, drops its first six characters and XORs the 11-digit
	''' number that remains with the same cp. Because x Xor cp Xor cp equals x, this undoes the step
	''' in GetSartCode. The result is stored as text under HKEY_LOCAL_MACHINE. Empty arguments or a
	''' different length return False, and characters that are not digits raise in CDbl and also
	''' return False.
	''' </summary>
	Public Function SetSartCode(ByVal Section As String, ByVal Key As String, ByVal Data As String) As Boolean
		Dim ret As Integer
		Dim hKey As Integer
		Dim dwDisposition As Integer
		Dim secattr As SECURITY_ATTRIBUTES
		Dim cp As Double
		Dim strval As Double
		Dim retval As Boolean
		
		On Error GoTo ExitCode
		If Section = vbNullString Or Key = vbNullString Or Data = vbNullString Then
			SetSartCode = retval
			Exit Function
		End If
		If Len(Data) <> 17 Then
			SetSartCode = retval
			Exit Function
		End If
		
		cp = 759165283
		
		strval = CDbl(Mid(Data, 7))
		Data = CStr(cp Xor strval)
		
		ret = RegCreateKeyEx(HKEY_LOCAL_MACHINE, Section, 0, vbNullChar, REG_OPTION_NON_VOLATILE, &H3F, secattr, hKey, dwDisposition)
		If ret = ERROR_SUCCESS Then
			ret = RegSetValueEx(hKey, Key, 0, REG_SZ, Data, Len(Data & Chr(0)))
		End If
		ret = RegCloseKey(hKey)
		SetSartCode = True
		Exit Function
ExitCode: 
		If hKey <> 0 Then ret = RegCloseKey(hKey)
		SetSartCode = retval
	End Function
	''' <summary>
	''' Adds the character codes of Text and applies Mod 1000 after each step, so the result stays
	''' in 0 to 999. For example, "AB" gives 65 + 66 = 131. Empty text gives 0.
	''' </summary>
	Public Function GetSum(ByRef Text As String) As Short
		Dim i As Integer
		Dim sSum As Integer
		
		On Error GoTo ExitCode
		sSum = 0
		For i = 1 To Len(Text)
			sSum = (sSum + Asc(Mid(Text, i, 1))) Mod 1000
		Next 
		GetSum = CShort(sSum)
		Exit Function
ExitCode: 
	End Function
	''' <summary>
	''' Unlike most routines here, this one has no error handler, so a missing file raises in the
	''' caller.
	''' </summary>
	Public Function ReadTextFile(ByVal FullPathFileName As String) As String
		Dim sr As StreamReader
		
		sr = New StreamReader(FullPathFileName, System.Text.Encoding.GetEncoding("utf-8"))
		ReadTextFile = sr.ReadToEnd()
		sr.Close()
	End Function
	''' <summary>
	''' Does the same as ReadTextFile, but reads the file with the Shift-JIS encoding.
	''' </summary>
	Public Function ReadTextFileSHIFTJIS(ByVal FullPathFileName As String) As String
		Dim sr As StreamReader
		
		sr = New StreamReader(FullPathFileName, System.Text.Encoding.GetEncoding("shift-jis"))
		ReadTextFileSHIFTJIS = sr.ReadToEnd()
		sr.Close()
	End Function
	''' <summary>
	''' Returns the first line that contains keyword, or an empty string when no line does or the
	''' file cannot be opened. The reader uses StreamReader's default encoding.
	''' </summary>
	Public Function ReadLineTextFileKeyword(ByVal filename As String, ByVal keyword As String) As String
		On Error GoTo ErrExit
		Dim strValue As String = ""
		Dim reader As TextReader = New StreamReader(filename)
		Dim strRet As String = ""
		
		Do
			strValue = reader.ReadLine()
			' ReadLine returns Nothing at the end of the file, which ends the search; an empty line
			' does not. The keyword match is case-sensitive.
			If strValue Is Nothing Then
				strRet = ""
				Exit Do
			Else
				If strValue.IndexOf(keyword) >= 0 Then
					strRet = strValue
					Exit Do
				End If
			End If
		Loop
		
		reader.Close()
		ReadLineTextFileKeyword = strRet
		Exit Function
ErrExit: 
		ReadLineTextFileKeyword = ""
	End Function
	''' <summary>
	''' Finds the first line that contains keyword, as ReadLineTextFileKeyword does. It returns the
	''' text from the first keyword through the end of the next occurrence on that line, or to the
	''' end of the line if there is none. For example, keyword "&lt;b&gt;" in
	''' "x&lt;b&gt;y&lt;b&gt;z" gives "&lt;b&gt;y&lt;b&gt;". No match gives an empty string.
	''' </summary>
	Public Function ReadElementTextFileKeyword(ByVal filename As String, ByVal keyword As String) As String
		On Error GoTo ErrExit
		Dim strValue As String = ""
		Dim reader As TextReader = New StreamReader(filename)
		Dim strRet As String = ""
		Dim nStart As Integer, nEnd As Integer
		Dim strLine As String = ""
		
		Do
			strValue = reader.ReadLine()
			If strValue Is Nothing Then
				strLine = ""
				Exit Do
			Else
				If strValue.IndexOf(keyword) >= 0 Then
					strLine = strValue
					Exit Do
				End If
			End If
		Loop
		
		reader.Close()
		nStart = strLine.IndexOf(keyword)
		' The search restarts just past the first match. When no line matched, strLine is empty
		' and this call can raise, and the handler then returns the same empty string.
		nEnd = strLine.IndexOf(keyword, nStart + keyword.Length)
		If nStart >= 0 Then
			If nEnd >= 0 Then
				ReadElementTextFileKeyword = strLine.Substring(nStart, nEnd - nStart + keyword.Length)
			Else
				ReadElementTextFileKeyword = strLine.Substring(nStart)
			End If
		Else
			ReadElementTextFileKeyword = strRet
		End If
		Exit Function
ErrExit: 
		ReadElementTextFileKeyword = strRet
	End Function
	
	''' <summary>
	''' Extracts every file entry of a ZIP archive into extractDir, keeping each entry's folder
	''' path, by reading the archive with the java.util.zip classes. Returns True once the whole
	''' archive has been read. Any error returns False, and files already written stay on disk.
	''' </summary>
	Public Function DecompressFile(ByVal FullPathFileName As String, ByVal extractDir As String) As Boolean
		On Error GoTo Err0
		Dim strExample As String = ""
		Dim str1 As String = ""
		Dim str2 As String = ".zip"
		
		strExample = FullPathFileName
		str1 = System.IO.Path.GetExtension(strExample).ToLower
		' Only .xlsx and .docx (in any case) are copied to a path with the extension replaced by .zip.
		' That copy is deleted at the end. Any other file is opened in place.
		If str1 = ".xlsx" Or str1 = ".docx" Then
			strExample = System.IO.Path.ChangeExtension(strExample, str2)
			FileCopy(FullPathFileName, strExample)
		End If
		Dim zfis As java.io.FileInputStream = New java.io.FileInputStream(strExample)
		Dim zis As java.util.zip.ZipInputStream = New java.util.zip.ZipInputStream(zfis)
		
		Do
			Dim entry As java.util.zip.ZipEntry = zis.getNextEntry()
			If entry Is Nothing Then
				Exit Do
			Else
				If Not entry.isDirectory Then
					Dim entryFileName As String = System.IO.Path.GetFileName(entry.getName)
					Dim extractSubDir As String = _
						System.IO.Path.Combine(extractDir, _
						System.IO.Path.GetDirectoryName(entry.getName))
					' Skips any entry whose combined path resolves outside extractDir, such as an
					' entry named ..\x.txt.
					If Not IsInsideFolder(extractDir, System.IO.Path.Combine(extractSubDir, entryFileName)) Then
						Continue Do
					End If
					System.IO.Directory.CreateDirectory(extractSubDir)
					
					Dim extractPath As String = _
						System.IO.Path.Combine(extractSubDir, entryFileName)
					Dim fos As java.io.FileOutputStream = New java.io.FileOutputStream(extractPath)
					' The entry is copied in 8 KB chunks. At the end of an entry, read returns -1,
					' which the <= 0 test also catches.
					Dim buf(8191) As SByte
					Do
						'書き込むバイト数を取得
						Dim readSize As Integer = zis.read(buf, 0, buf.Length)
						If readSize <= 0 Then
							'すべて書き込んだら終了
							Exit Do
						End If
						'ファイルに書き込む
						fos.write(buf, 0, readSize)
					Loop
					fos.close()
				End If
			End If
		Loop
		
		zis.close()
		zfis.close()
		
		If str1 = ".xlsx" Or str1 = ".docx" Then
			File.Delete(strExample)
		End If
		
		DecompressFile = True
		Exit Function
		
Err0: 
		DecompressFile = False
		Exit Function
	End Function
	
	''' <summary>
	''' Resolves both paths to their full form and compares them as prefixes, ignoring case. The
	''' separator added to the base stops a sibling folder such as C:\out2 from matching the base
	''' C:\out. An empty baseDir means the current directory.
	''' </summary>
	Private Function IsInsideFolder(ByVal baseDir As String, ByVal targetPath As String) As Boolean
		Dim basePath As String
		If baseDir = vbNullString Then
			basePath = System.IO.Path.GetFullPath(".")
		Else
			basePath = System.IO.Path.GetFullPath(baseDir)
		End If
		If Not basePath.EndsWith(System.IO.Path.DirectorySeparatorChar.ToString()) Then
			basePath = basePath & System.IO.Path.DirectorySeparatorChar
		End If
		Return System.IO.Path.GetFullPath(targetPath).StartsWith(basePath, StringComparison.OrdinalIgnoreCase)
	End Function
	
	''' <summary>
	''' Calls Read until it returns 0, asking for 100 bytes at a time and placing each chunk right
	''' after the previous one, and returns the total. total and result always hold the same count.
	''' The buffer needs room for the whole stream plus 100 bytes, because every call asks for 100
	''' bytes at the current offset.
	''' </summary>
	Public Function ReadAllBytesFromStream(ByVal stream As Stream, ByVal buffer() As Byte) As Integer
		Dim total As Integer = 0
		Dim result As Integer = 0
		
		Do
			Dim bytesRead As Integer = stream.Read(buffer, total, 100)
			If bytesRead = 0 Then Exit Do
			total += bytesRead
			result += bytesRead
		Loop
		Return result
	End Function
	''' <summary>
	''' Compares the first len1 bytes of both buffers and shows the outcome in a message box: a
	''' length mismatch, the first differing index with both byte values, or success. Only the first
	''' difference is reported.
	''' </summary>
	Public Function CompareData(ByVal buf1() As Byte, ByVal len1 As Integer, ByVal buf2() As Byte, ByVal len2 As Integer) As Boolean
		Dim i As Integer
		
		If len1 <> len2 Then
			msg = "Number of bytes in two buffer are different" & len1 & ":" & len2
			MsgBox(msg)
			CompareData = False
		Else
			For i = 0 To len1 - 1
				If buf1(i) <> buf2(i) Then
					msg = "byte " & i & " is different " & buf1(i) & "|" & buf2(i)
					MsgBox(msg)
					CompareData = False
					Exit Function
				End If
			Next 
			msg = "All bytes compare."
			MsgBox(msg)
			CompareData = True
		End If
	End Function
End Module
