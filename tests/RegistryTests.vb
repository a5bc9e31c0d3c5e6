Imports Microsoft.Win32

' Settings in the registry, the start code, and PowerPoint's options around a session.
Public Class RegistryTests
    ''' <summary>
    ''' Test values live under a key of their own in the current user's hive.
    ''' </summary>
    Private Const Section As String = "Software\LORVONEX\MOS\Tests"

    Public Sub New()
        ' Passing False lets the delete pass quietly when the key is missing, so each test starts
        ' with no Section key.
        Registry.CurrentUser.DeleteSubKeyTree(Section, False)
        AssignAppVariable()
    End Sub

    <Fact>
    Public Sub SetKeyValueThenGetKeyValueReadsTheStringAndAnEmptyNameAnswersFalse()
        Assert.True(SetKeyValue(Section, "StudentName", "Yamada"))
        Dim data As String = ""
        Assert.True(GetKeyValue(Section, "StudentName", data))
        Assert.Equal("Yamada", data)
        Assert.False(GetKeyValue(Section, "Missing", data))
        ' An empty key path or value name answers False without reading anything, and SetKeyValue
        ' refuses an empty value.
        Assert.False(GetKeyValue("", "StudentName", data))
        Assert.False(GetKeyValue(Section, "", data))
        Assert.False(SetKeyValue(Section, "StudentName", ""))
    End Sub

    <Fact>
    Public Sub RegOpenSetValueThenRegOpenQueryValueForADwordAndAStringAnd3ForAMissingKey()
        ' The constructor deleted Section, and RegOpenSetValue does not create keys, as the last
        ' assertion shows, so the key is made here first.
        Registry.CurrentUser.CreateSubKey(Section).Close()
        Dim value As Object = Nothing
        Assert.Equal(0, RegOpenSetValue(HKEY_CURRENT_USER, Section, "Count", REG_DWORD, 7))
        Assert.Equal(0, RegOpenQueryValue(HKEY_CURRENT_USER, Section, "Count", value))
        Assert.Equal(7, value)
        Assert.Equal(0, RegOpenSetValue(HKEY_CURRENT_USER, Section, "Name", REG_SZ, "abc"))
        Assert.Equal(0, RegOpenQueryValue(HKEY_CURRENT_USER, Section, "Name", value))
        Assert.Equal("abc", value)
        ' Both calls answer 3 for a key that does not exist, for reading and writing alike.
        Assert.Equal(3, RegOpenQueryValue(HKEY_CURRENT_USER, Section & "\None", "Count", value))
        Assert.Equal(3, RegOpenSetValue(HKEY_CURRENT_USER, Section & "\None", "Count", REG_DWORD, 1))
    End Sub

    <Fact>
    Public Sub DeleteKeyRemovesTheProductKeyOnce()
        SetKeyValue(BaseKeyName, "StudentName", "Yamada")
        ' DeleteKey removes the whole key, so a second call finds nothing and answers False.
        Assert.True(DeleteKey())
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(BaseKeyName)
            Assert.Null(key)
        End Using
        Assert.False(DeleteKey())
    End Sub

    <Fact>
    Public Sub RegtestAnswersTrueOnlyWhenTheVersionIsThere()
        ' regtest reads the local machine's hive, so writing this key needs rights to change that
        ' hive.
        Dim product As String = "Software\LORVONEX\MOS\" & ProductNameStr
        Registry.LocalMachine.DeleteSubKeyTree(product, False)
        Assert.False(regtest())
        Using key As RegistryKey = Registry.LocalMachine.CreateSubKey(product)
            key.SetValue("Version", "1.0")
        End Using
        Assert.True(regtest())
        Registry.LocalMachine.DeleteSubKeyTree(product)
    End Sub

    <Fact>
    Public Sub SetSartCodeStoresA17CharacterCodeThatGetSartCodeReadsBack()
        Registry.LocalMachine.DeleteSubKeyTree(DF_RegKeyName, False)
        Dim code As String = ""
        ' Ten digits after the keyword are refused and leave nothing for GetSartCode; eleven are
        ' stored and read back unchanged.
        Assert.False(SetSartCode(DF_RegKeyName, DF_RegKey, DF_SartKeyword & "1234567890"))
        Assert.False(GetSartCode(DF_RegKeyName, DF_RegKey, code))
        Assert.True(SetSartCode(DF_RegKeyName, DF_RegKey, DF_SartKeyword & "12345678901"))
        Assert.True(GetSartCode(DF_RegKeyName, DF_RegKey, code))
        Assert.Equal(DF_SartKeyword & "12345678901", code)
        Registry.LocalMachine.DeleteSubKeyTree(DF_RegKeyName)
    End Sub

    <Fact>
    Public Sub ResetAllOptionsSetsTheExamValuesAndRestoreAllOptionsPutsTheUsersBack()
        ' The three dictionaries run in parallel by index. For example, DefaultFormat under
        ' RegOptions is 0 for the user, 27 after ResetAllOptions and 0 again after
        ' RestoreAllOptions.
        Dim users As New Dictionary(Of String, Integer()) From {
            {RegProofingTools, {5, 1, 1}}, {RegOptions, {0, 1, 5}}, {RegToolbars, {1}}}
        Dim names As New Dictionary(Of String, String()) From {
            {RegProofingTools, {"PowerPointSpellingOptions", "IgnoreUpperCase", "IgnoreInternetFileAddresses"}},
            {RegOptions, {"DefaultFormat", "SaveAutoRecoveryInfo", "FrequencyToSaveAutoRecoveryInfo"}},
            {RegToolbars, {"QuickAccessToolbarStyle"}}}
        Dim exam As New Dictionary(Of String, Integer()) From {
            {RegProofingTools, {1, 0, 0}}, {RegOptions, {27, 0, 10}}, {RegToolbars, {0}}}
        For Each k As String In users.Keys
            For i As Integer = 0 To names(k).Length - 1
                SetOption(k, names(k)(i), users(k)(i))
            Next
        Next
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(OfficeUIFile))
        IO.File.WriteAllText(OfficeUIFile, "<mso:customUI/>")

        ' ResetAllOptions also takes away the user's OfficeUIFile. RestoreAllOptions brings it
        ' back with the same content and leaves no BakOfficeUIFile behind.
        ResetAllOptions()
        For Each k As String In exam.Keys
            For i As Integer = 0 To names(k).Length - 1
                Assert.Equal(exam(k)(i), ReadOption(k, names(k)(i)))
            Next
        Next
        Assert.False(IO.File.Exists(OfficeUIFile))

        RestoreAllOptions()
        For Each k As String In users.Keys
            For i As Integer = 0 To names(k).Length - 1
                Assert.Equal(users(k)(i), ReadOption(k, names(k)(i)))
            Next
        Next
        Assert.Equal("<mso:customUI/>", IO.File.ReadAllText(OfficeUIFile))
        Assert.False(IO.File.Exists(BakOfficeUIFile))
        IO.File.Delete(OfficeUIFile)

        ' A value the user did not have is removed again, not left behind.
        Registry.CurrentUser.OpenSubKey(RegToolbars, True).DeleteValue("QuickAccessToolbarStyle")
        ResetAllOptions()
        Assert.Equal(0, ReadOption(RegToolbars, "QuickAccessToolbarStyle"))
        RestoreAllOptions()
        ' ReadOption gives Nothing for an absent value, so the restore removed the 0 that the
        ' reset wrote.
        Assert.Null(ReadOption(RegToolbars, "QuickAccessToolbarStyle"))
    End Sub
End Class
