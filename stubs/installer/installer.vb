' Stand-in for a tool's installer, which can't be had here. The depot stand-in serves this program
' under every installer name of its manifest, "<tool>_setup.exe". Run as the updater runs it (with
' /S /D, from the local depot), it copies itself, a file with a version, to where the updater then
' looks for that tool: the registry's <tool>Path and <tool>File, taken from the folder the updater
' was started in (the inherited PWD), as Mono resolves a drive-letter path relative to it. Mono with
' MONO_IOMAP=all resolves such a relative path two ways: opening the file (as FileVersionInfo does)
' maps each backslash to a folder, while its Exists and FileInfo calls take the path as one name.
' The file goes to the first place, and a hard link to it under the second. It is a single file in
' the depot, so it reads the registry itself rather than through registry_x86.
Module installer
    Const suffix As String = "_setup.exe"
    Const applicationsKey As String = "Software\bohemia interactive\Poseidon Tools\Updater\applications"

    Function Main(args As String()) As Integer
        Dim self As String = Reflection.Assembly.GetExecutingAssembly().Location
        Dim tool As String = Path.GetFileName(self)
        If Not tool.EndsWith(suffix, StringComparison.OrdinalIgnoreCase) Then
            Console.Error.WriteLine("Not served as <tool>" & suffix & ": " & tool)
            Return 2
        End If
        tool = tool.Substring(0, tool.Length - suffix.Length)

        Dim folder As String = ""
        Dim file As String = ""
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(applicationsKey)
            If key IsNot Nothing Then
                folder = CStr(key.GetValue(tool & "Path", ""))
                file = CStr(key.GetValue(tool & "File", ""))
            End If
        End Using
        If folder = "" OrElse file = "" Then
            Console.Error.WriteLine("No install folder for " & tool)
            Return 1
        End If

        Environment.CurrentDirectory = If(Environment.GetEnvironmentVariable("PWD"), Environment.CurrentDirectory)
        Dim opened As String = Path.GetFullPath(folder.Replace("\"c, Path.DirectorySeparatorChar))
        Directory.CreateDirectory(opened)
        System.IO.File.Copy(self, Path.Combine(opened, file), True)
        If Not System.IO.File.Exists(folder & "\" & file) Then
            Directory.CreateDirectory(folder)
            link(Path.Combine(opened, file), folder & "\" & file)
        End If
        Console.WriteLine(tool & " installed in " & opened)
        Return 0
    End Function

    <Runtime.InteropServices.DllImport("libc", SetLastError:=True)>
    Private Function link(existing As String, name As String) As Integer
    End Function
End Module
