Imports System.Runtime.InteropServices


Public Class local_depot
    ''' <summary>
    ''' The log is appended to on every writeLog call and nothing here truncates it, so it grows
    ''' across runs.
    ''' </summary>
    Private Shared logFile As String = My.Application.Info.DirectoryPath & "\log_depot.rpt"
    Private Shared className As String = My.Application.Info.AssemblyName
    ''' <summary>
    ''' Read once at first use of the class, from the depot value settings.install writes, which
    ''' defaults to a depot folder beside the executable.
    ''' </summary>
    Private Shared depot As String = registry_x86.registry.readParameter(settings.CConfigPath, "depot", "")

    ''' <summary>
    ''' Every trace line goes both to the console and to the log file, with CRLF added.
    ''' </summary>
    Public Shared Sub writeLog(ByVal p1 As String)
        Console.WriteLine(p1)
        My.Computer.FileSystem.WriteAllText(logFile, p1 & vbCrLf, True)
    End Sub
    ''' <summary>
    ''' Gives this windowed process a console so the Console calls below are visible; it returns
    ''' False when the process already has one.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="AllocConsole", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function AllocConsole() As Boolean
    End Function

    ''' <summary>
    ''' Writes a header with program and loaded-assembly details, then walks the manifest. It
    ''' fetches into the depot folder every listed file that is not already there. It relies on
    ''' checkVersion.local having downloaded depot.xml first.
    ''' </summary>
    Public Shared Sub populate()
        Dim loadAssembly As String = ""
        Dim consoleAllocated As Boolean
        Dim fName As String
        ' Each loaded assembly becomes one tab-indented line of the header.
        For Each assembly As System.Reflection.Assembly In My.Application.Info.LoadedAssemblies
            loadAssembly = loadAssembly & vbTab & assembly.FullName & vbNewLine
        Next
        consoleAllocated = AllocConsole()
        Console.Title = "stdout " & My.Application.Info.AssemblyName.ToUpper & " using poseidon Tools Lib"
        Console.TreatControlCAsInput = False
        Console.ResetColor()
        Dim exePath As String = My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".exe"
        writeLog("=====================================================================")
        writeLog("== " & exePath)
        writeLog("== """ & exePath & """ /depot=""populate;noUpdate"" /writeLog -console")
        writeLog("")
        writeLog("Exe timestamp: " & Format(My.Computer.FileSystem.GetFileInfo(exePath).LastWriteTime, "yyyy/MM/d h:mm:ss").ToString)
        writeLog("Current time:  " & Format(Now(), "yyyy/MM/d h:mm:ss").ToString)
        writeLog("")
        writeLog("Type: Internal")
        writeLog("Branch: Development")
        writeLog("Version: " & My.Application.Info.Version.ToString)
        writeLog("")
        writeLog("=====================================================================")
        writeLog("== Application info ==")
        writeLog("ProductName: " & vbNewLine & vbTab & My.Application.Info.ProductName.ToString)
        writeLog("AssemblyName: " & vbNewLine & vbTab & My.Application.Info.AssemblyName.ToString)
        writeLog("LoadedAssemblies: " & vbNewLine & loadAssembly)
        writeLog("=====================================================================")
        writeLog("== Begin of trace ==")
        writeLog(className & "->depot->populate(-1)")
        ' A failed manifest download leaves no depot file, and so nothing to fetch.
        If Not My.Computer.FileSystem.FileExists(checkVersion.local_depotFile) Then
            writeLog("Missing manifest, cannot continue")
            Return
        End If
        Using readDepot As System.Xml.XmlTextReader = New System.Xml.XmlTextReader(checkVersion.local_depotFile)
            readDepot.XmlResolver = Nothing
            While (readDepot.Read())
                Select Case readDepot.NodeType
                    Case System.Xml.XmlNodeType.Element
                        If (readDepot.HasAttributes) Then
                            ' Elements whose first attribute is "public", in any case, are
                            ' skipped. For the rest, the third attribute is taken as the file
                            ' name, so attribute order in the manifest matters.
                            If readDepot.GetAttribute(0).ToLower <> "public" Then
                                fName = readDepot.GetAttribute(2)
                                writeLog(className & "->depot->get(""" & fName & """)")
                                ' Files already present are skipped, so running populate again
                                ' fetches only what is missing.
                                If My.Computer.FileSystem.FileExists(depot & "\" & fName) = True Then
                                    writeLog("result: file already in the depot, skipped.")
                                Else
                                    ' An unreachable server leaves no file and goes on with the next one.
                                    Try
                                        ' The server url is read from the registry for each file
                                        ' and the file name is appended to it, the same base
                                        ' checkVersion uses for the manifest.
                                        My.Computer.Network.DownloadFile(registry_x86.registry.readParameter(settings.serverKeyPath, "url", "") & fName, depot & "\" & fName)
                                    Catch ex As Net.WebException
                                        writeLog(ex.Message)
                                    End Try
                                    writeLog("result: """ & fName & """")
                                End If
                            End If
                        End If
                End Select

            End While
        End Using
        writeLog(className & "->depot->finalize()")
        Console.WriteLine("Depot populated")
        Console.WriteLine("== End of trace ==")
        consoleAllocated = False
    End Sub
End Class
