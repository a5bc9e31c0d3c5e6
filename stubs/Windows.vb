' Stand-in for the Windows DLLs (user32, kernel32, advapi32, shell32, version) that the program
' calls. The registry functions work on Microsoft.Win32.Registry, the folder functions on
' System.Environment and System.IO. No Windows windows exist here, so FindWindow answers 0 and the
' calls that take a window handle do nothing.
Imports Microsoft.Win32

Public Module Win32
    Private ReadOnly Keys As New Dictionary(Of Integer, RegistryKey)
    Private NextHandle As Integer = 1
    Private Const KEY_SET_VALUE As Integer = &H2

    Private Function RootKey(ByVal hKey As Integer) As RegistryKey
        If Keys.ContainsKey(hKey) Then Return Keys(hKey)
        ' Only these three predefined roots are known, so HKEY_USERS and HKEY_CURRENT_CONFIG,
        ' which Windows accepts, get the same error here as an unknown handle.
        Select Case hKey
            Case &H80000000 : Return Registry.ClassesRoot
            Case &H80000001 : Return Registry.CurrentUser
            Case &H80000002 : Return Registry.LocalMachine
        End Select
        Return Nothing
    End Function

    Private Function NewHandle(ByVal key As RegistryKey) As Integer
        NextHandle += 1
        Keys(NextHandle) = key
        Return NextHandle
    End Function

    Public Function RegOpenKeyEx(ByVal hKey As Integer, ByVal lpSubKey As String, ByVal ulOptions As Integer, ByVal samDesired As Integer, ByRef phkResult As Integer) As Integer
        phkResult = 0
        Dim parent As RegistryKey = RootKey(hKey)
        If parent Is Nothing Then Return 6
        Dim key As RegistryKey = parent.OpenSubKey(lpSubKey.TrimEnd("\"c), (samDesired And KEY_SET_VALUE) <> 0)
        If key Is Nothing Then Return 2
        phkResult = NewHandle(key)
        Return 0
    End Function

    Public Function RegCreateKeyEx(ByVal hKey As Integer, ByVal lpSubKey As String, ByVal Reserved As Integer, ByVal lpClass As String, ByVal dwOptions As Integer, ByVal samDesired As Integer, ByVal lpSecurityAttributes As Object, ByRef phkResult As Integer, ByRef lpdwDisposition As Integer) As Integer
        phkResult = 0
        Dim parent As RegistryKey = RootKey(hKey)
        If parent Is Nothing Then Return 6
        Dim key As RegistryKey = parent.OpenSubKey(lpSubKey.TrimEnd("\"c), True)
        lpdwDisposition = If(key Is Nothing, 1, 2)
        If key Is Nothing Then key = parent.CreateSubKey(lpSubKey.TrimEnd("\"c))
        phkResult = NewHandle(key)
        Return 0
    End Function

    Public Function RegCloseKey(ByVal hKey As Integer) As Integer
        If Not Keys.ContainsKey(hKey) Then Return 6
        Keys(hKey).Close()
        Keys.Remove(hKey)
        Return 0
    End Function

    Public Function RegDeleteKey(ByVal hKey As Integer, ByVal lpSubKey As String) As Integer
        Dim parent As RegistryKey = RootKey(hKey)
        If parent Is Nothing Then Return 6
        Try
            parent.DeleteSubKey(lpSubKey.TrimEnd("\"c), True)
        Catch ex As ArgumentException
            Return 2
        Catch ex As InvalidOperationException
            Return 5
        End Try
        Return 0
    End Function

    Public Function RegDeleteValue(ByVal hKey As Integer, ByVal lpValueName As String) As Integer
        Dim key As RegistryKey = RootKey(hKey)
        If key Is Nothing Then Return 6
        If key.GetValue(lpValueName) Is Nothing Then Return 2
        key.DeleteValue(lpValueName)
        Return 0
    End Function

    ' Reads a value as Windows does: its type, its size in bytes (a string's with its closing
    ' null), and the data when the caller's buffer is large enough (234 when it is not).
    Private Function QueryValue(ByVal hKey As Integer, ByVal lpValueName As String, ByRef lpType As Integer, ByRef data As Object, ByRef lpcbData As Integer) As Integer
        Dim key As RegistryKey = RootKey(hKey)
        If key Is Nothing Then Return 6
        Dim value As Object = key.GetValue(lpValueName)
        If value Is Nothing Then Return 2
        Dim size As Integer
        If TypeOf value Is Integer Then
            lpType = 4
            size = 4
        Else
            lpType = 1
            value = value.ToString()
            size = System.Text.Encoding.Default.GetByteCount(CStr(value)) + 1
        End If
        Dim room As Integer = lpcbData
        lpcbData = size
        If room < size Then Return 234
        data = value
        Return 0
    End Function

    Public Function RegQueryValueExNULL(ByVal hKey As Integer, ByVal lpValueName As String, ByVal lpReserved As Integer, ByRef lpType As Integer, ByVal lpData As Integer, ByRef lpcbData As Integer) As Integer
        lpcbData = 0
        Dim result As Integer = QueryValue(hKey, lpValueName, lpType, Nothing, lpcbData)
        Return If(result = 234, 0, result)
    End Function

    Public Function RegQueryValueExString(ByVal hKey As Integer, ByVal lpValueName As String, ByVal lpReserved As Integer, ByRef lpType As Integer, ByRef lpData As String, ByRef lpcbData As Integer) As Integer
        Dim value As Object = Nothing
        Dim result As Integer = QueryValue(hKey, lpValueName, lpType, value, lpcbData)
        ' lpData is replaced by the value and one null rather than filled in, so it comes back
        ' shorter than the caller's buffer, unlike Windows.
        If result = 0 Then lpData = value & Chr(0)
        Return result
    End Function

    Public Function RegQueryValueExLong(ByVal hKey As Integer, ByVal lpValueName As String, ByVal lpReserved As Integer, ByRef lpType As Integer, ByRef lpData As Integer, ByRef lpcbData As Integer) As Integer
        Dim value As Object = Nothing
        Dim result As Integer = QueryValue(hKey, lpValueName, lpType, value, lpcbData)
        If result = 0 AndAlso TypeOf value Is Integer Then lpData = CInt(value)
        Return result
    End Function

    Public Function RegQueryValueEx(ByVal hKey As Integer, ByVal lpValueName As String, ByVal lpReserved As Integer, ByRef lpType As Integer, ByRef lpData As Object, ByRef lpcbData As Integer) As Integer
        Dim value As Object = Nothing
        Dim result As Integer = QueryValue(hKey, lpValueName, lpType, value, lpcbData)
        If result = 0 Then lpData = If(TypeOf value Is String, value & Chr(0), value)
        Return result
    End Function

    Private Function SetValue(ByVal hKey As Integer, ByVal lpValueName As String, ByVal dwType As Integer, ByVal value As Object) As Integer
        Dim key As RegistryKey = RootKey(hKey)
        If key Is Nothing Then Return 6
        If dwType = 4 Then
            key.SetValue(lpValueName, CInt(value), RegistryValueKind.DWord)
        Else
            ' Any type but 4 is stored as a plain string cut at its first null, and cbData is
            ' never read, where Windows stores cbData bytes under the type given.
            Dim text As String = CStr(value)
            If text.IndexOf(Chr(0)) >= 0 Then text = text.Substring(0, text.IndexOf(Chr(0)))
            key.SetValue(lpValueName, text, RegistryValueKind.String)
        End If
        Return 0
    End Function

    Public Function RegSetValueEx(ByVal hKey As Integer, ByVal lpValueName As String, ByVal Reserved As Integer, ByVal dwType As Integer, ByRef lpData As Object, ByVal cbData As Integer) As Integer
        Return SetValue(hKey, lpValueName, dwType, lpData)
    End Function

    Public Function RegSetValueExString(ByVal hKey As Integer, ByVal lpValueName As String, ByVal Reserved As Integer, ByVal dwType As Integer, ByVal lpData As String, ByVal cbData As Integer) As Integer
        Return SetValue(hKey, lpValueName, dwType, lpData)
    End Function

    Public Function RegSetValueExLong(ByVal hKey As Integer, ByVal lpValueName As String, ByVal Reserved As Integer, ByVal dwType As Integer, ByRef lpData As Integer, ByVal cbData As Integer) As Integer
        Return SetValue(hKey, lpValueName, dwType, lpData)
    End Function

    ' CSIDL 5 Documents, 28 local application data, 39 Pictures. The folder is created when it
    ' does not exist yet, and the path comes back in the caller's buffer with Chr(0) after it.
    Public Function SHGetFolderPath(ByVal hwndOwner As Integer, ByVal nFolder As Integer, ByVal hToken As Integer, ByVal dwFlags As Integer, ByRef pszPath As String) As Integer
        Dim folder As Environment.SpecialFolder
        Select Case nFolder
            Case 5 : folder = Environment.SpecialFolder.MyDocuments
            Case 28 : folder = Environment.SpecialFolder.LocalApplicationData
            Case 39 : folder = Environment.SpecialFolder.MyPictures
            Case Else : Return &H80070057
        End Select
        Dim path As String = Environment.GetFolderPath(folder)
        IO.Directory.CreateDirectory(path)
        pszPath = path & Chr(0)
        Return 0
    End Function

    ' FO_DELETE (3) deletes the folder tree or the file named in pFrom, up to its first null.
    Public Function SHFileOperation(ByRef lpFileOp As Object) As Integer
        ' Only deletion is carried out: other operations return 0 and change nothing, only the
        ' first name in pFrom is used, and the item is removed for good with no prompt whatever
        ' the flags ask, while Windows can send it to the Recycle Bin.
        If lpFileOp.wFunc <> 3 Then Return 0
        Dim path As String = Split(lpFileOp.pFrom, Chr(0))(0)
        If IO.Directory.Exists(path) Then
            IO.Directory.Delete(path, True)
        ElseIf IO.File.Exists(path) Then
            IO.File.Delete(path)
        Else
            Return 2
        End If
        Return 0
    End Function

    Public Function FindWindow(ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
        Return 0
    End Function

    Public Function GetWindowText(ByVal hWnd As Integer, ByRef lpString As String, ByVal cch As Integer) As Integer
        Return 0
    End Function

    Public Function PostMessage(ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
        Return 0
    End Function

    Public Function SendMessage(ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
        Return 0
    End Function

    Public Function BringWindowToTop(ByVal hWnd As Integer) As Integer
        Return 0
    End Function

    Public Function GetWindowThreadProcessId(ByVal hWnd As Integer, ByRef lpdwProcessId As Integer) As Integer
        Return 0
    End Function

    Public Function OpenProcess(ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer, ByVal dwProcessId As Integer) As Integer
        Return 0
    End Function

    Public Function GetExitCodeProcess(ByVal hProcess As Integer, ByRef lpExitCode As Integer) As Integer
        ' lpExitCode is left as it was, and 0 is what Windows returns on failure.
        Return 0
    End Function

    Public Function TerminateProcess(ByVal hProcess As Integer, ByVal uExitCode As Integer) As Integer
        Return 0
    End Function

    Public Function CloseHandle(ByVal hObject As Integer) As Integer
        Return 0
    End Function

    ' SM_CYSCREEN (1) and SM_CYMAXIMIZED (62) answer the screen's height, the others its width.
    Public Function GetSystemMetrics(ByVal nIndex As Integer) As Integer
        Dim bounds As Drawing.Rectangle = Windows.Forms.Screen.PrimaryScreen.Bounds
        Return If(nIndex = 1 OrElse nIndex = 62, bounds.Height, bounds.Width)
    End Function

    ' No version resource is read here.
    Public Function GetFileVersionInfoSize(ByVal lptstrFilename As String, ByRef lpdwHandle As Integer) As Integer
        Return 0
    End Function

    Public Function GetFileVersionInfo(ByVal lptstrFilename As String, ByVal dwHandle As Integer, ByVal dwLen As Integer, ByRef lpData As Byte) As Integer
        Return 0
    End Function

    Public Function VerQueryValue(ByRef pBlock As Byte, ByVal lpSubBlock As String, ByRef lplpBuffer As Integer, ByRef puLen As Integer) As Integer
        Return 0
    End Function

    ''' <summary>
    ''' The body is empty, so Destination keeps its value, where RtlMoveMemory copies Length bytes.
    ''' </summary>
    Public Sub MoveMemory(ByRef Destination As Integer, ByVal Source As Integer, ByVal Length As Integer)
    End Sub
End Module
