''' <summary>
''' Checks how registry handles key paths against the real HKEY_CURRENT_USER. A missing key or value
''' gives the caller's default, a path with or without a leading backslash names the same key, and
''' an empty path writes straight into the Poseidon Tools key. The values written here remain after
''' the tests.
''' </summary>
Public Class RegistryTests
    <Fact>
    Public Sub MissingKeyOrValueGivesTheDefault()
        Assert.Equal("fallback", registry.readParameter("\NoSuchKey", "anything", "fallback"))
        registry.AddParameter("\RegistryTests", "present", "1")
        Assert.Equal("fallback", registry.readParameter("\RegistryTests", "absent", "fallback"))
    End Sub

    <Fact>
    Public Sub KeyPathWithOrWithoutLeadingBackslashIsTheSameKey()
        registry.AddParameter("\Updater\RegistryTests", "value", "first")
        Assert.Equal("first", registry.readParameter("Updater\RegistryTests", "value", ""))
        registry.AddParameter("Updater\RegistryTests", "value", "second")
        Assert.Equal("second", registry.readParameter("\Updater\RegistryTests", "value", ""))
    End Sub

    <Fact>
    Public Sub EmptyKeyPathIsThePoseidonToolsKeyItself()
        registry.AddParameter("", "path", "/opt/tools")
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\bohemia interactive\Poseidon Tools")
            Assert.Equal("/opt/tools", key.GetValue("path"))
        End Using
    End Sub
End Class
