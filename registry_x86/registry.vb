''' <summary>
''' Keeps every value under HKEY_CURRENT_USER\Software\bohemia interactive\Poseidon Tools plus the
''' key path it is given, which may come with a leading backslash ("\Updater\applications"),
''' without one ("profile"), or empty for that key itself.
''' </summary>
Public Class registry
    Private Const rootKey As String = "Software\bohemia interactive\Poseidon Tools"

    Private Shared Function keyName(keyPath As String) As String
        Return (rootKey & "\" & keyPath.TrimStart("\"c)).TrimEnd("\"c)
    End Function

    ''' <summary>
    ''' Gives defaultValue when the key or the value is missing.
    ''' </summary>
    Public Shared Function readParameter(keyPath As String, name As String, defaultValue As String) As String
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(keyName(keyPath))
            If key Is Nothing Then Return defaultValue
            Return CStr(key.GetValue(name, defaultValue))
        End Using
    End Function

    ''' <summary>
    ''' Creates a missing key and overwrites the value.
    ''' </summary>
    Public Shared Sub AddParameter(keyPath As String, name As String, value As String)
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(keyName(keyPath))
            key.SetValue(name, value)
        End Using
    End Sub
End Class
