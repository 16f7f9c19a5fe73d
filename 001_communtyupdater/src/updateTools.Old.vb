Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Xml
Imports registry_x86.registry


Public Class updateTools
    Shared className As String = My.Application.Info.AssemblyName
    ''' <summary>
    ''' Read once, when the class is first used, from the "depot" parameter under the config path;
    ''' every download target and installer working directory is built from it.
    ''' </summary>
    Shared depot As String = readParameter(settings.CConfigPath, "depot", "")
    ''' <summary>
    ''' Appended to the trace line of a step that failed (the missing or rejected installer name in
    ''' proceed), as _ok is appended to steps that passed.
    ''' </summary>
    Shared _nok As String = ""
    Shared _ok As String = ""
    ''' <summary>
    ''' Lives next to the executable; every writeLog call appends to it, so the trace of each run is
    ''' added after those of earlier runs.
    ''' </summary>
    Shared logFile As String = My.Application.Info.DirectoryPath & "\log_" & My.Application.Info.AssemblyName & ".rpt"

    ''' <summary>
    ''' Runs a whole session in a fixed order: open a console, write a header, ping the server, make
    ''' sure the depot folder exists, then call proceed once per tool and wait for a key. Form1's
    ''' checkboxes are read here, so they must hold the user's choices before this is called.
    ''' </summary>
    Public Shared Sub init()
        Dim sAssemblies As String = ""
        ' Each loaded assembly's full name goes on its own tab-indented line of the header.
        For Each asm As System.Reflection.Assembly In My.Application.Info.LoadedAssemblies
            sAssemblies &= vbTab & asm.FullName & vbCrLf
        Next
        ' Gives the process a console, so the Console output of writeLog has a window to appear
        ' in.
        AllocConsole()
        Console.Title = "stdout " & My.Application.Info.AssemblyName.ToUpper & " using poseidon Tools Lib"
        Console.TreatControlCAsInput() = False
        Console.ResetColor()
        Dim exePath As String = My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".exe"

        writeLog("=====================================================================")
        writeLog("== " & exePath) : writeLog("== " & """" & exePath & """" & " ")
        writeLog("")
        writeLog("Exe timestamp: " & Format(My.Computer.FileSystem.GetFileInfo(exePath).LastWriteTime, "yyyy/MM/d h:mm:ss").ToString)
        writeLog("Current time:  " & Format(Now, "yyyy/MM/d h:mm:ss").ToString)
        writeLog("")
        writeLog("Type: Internal")
        writeLog("Branch: Development")
        writeLog("Version: " & My.Application.Info.Version.ToString)
        writeLog("")
        writeLog("=====================================================================")
        writeLog("== Application info ==")
        writeLog("ProductName: " & vbCrLf & vbTab & My.Application.Info.ProductName.ToString)
        writeLog("AssemblyName: " & vbCrLf & vbTab & My.Application.Info.AssemblyName.ToString)
        writeLog("LoadedAssemblies: " & vbCrLf & sAssemblies)

        writeLog("=====================================================================")
        writeLog("== Begin of trace ==")
        ' Form1 is only hidden, not closed, because proceed still reads its checkboxes.
        Form1.Visible = False

        writeLog(className & "->init" & _ok)
        writeLog("system->network->ping(" & readParameter(settings.serverKeyPath, "server", "") & ")")
        ' An empty or unresolvable server name throws instead of answering False.
        Dim bIsServerOnline As Boolean = False
        Try
            bIsServerOnline = My.Computer.Network.Ping(readParameter(settings.serverKeyPath, "server", ""))
        Catch ex As Exception
            writeLog(ex.Message)
        End Try
        ' Whatever the ping returns, the method goes on to the depot and tool steps; with the
        ' server down, each tool's download then fails on its own, or a file already in the depot
        ' is used.
        If bIsServerOnline Then
            writeLog(className & "->bIsServerOnline:=true")

        Else
            writeLog(className & "->bIsServerOnline:=false")
            writeLog(className & "->dispose()" & _ok)
            MsgBox("Master depot is unreachable!", MsgBoxStyle.Critical)
        End If
        writeLog(className & "->LocalDepot->path:=""" & depot & """")
        ' CreateDirectory also creates any missing parent folders of the depot path.
        If Not My.Computer.FileSystem.DirectoryExists(depot) Then
            writeLog(className & "->LocalDepot->new()")
            My.Computer.FileSystem.CreateDirectory(depot)
        End If
        writeLog(className & "->LocalDepot->state:=ready")
        writeLog(className & "->update->run()")

        With Form1

            ' Tools are handled one at a time in this order, and each installer must exit before
            ' the next tool starts. Each name must equal attribute 0 of a manifest element,
            ' compared without case.
            proceed("depbo", .cb_depbo)
            proceed("deogg", .cb_deogg)
            proceed("eliteness", .cb_eliteness)
            proceed("indenter", .cb_indenter)
            proceed("pboproject", .cb_pboproject)
            proceed("poseidon", .cb_poseidon)
            proceed("rapify", .cb_rapify)

            proceed("Arma3P", .cb_a3toP)
            proceed("ConvertWrp", .cb_convertWrp)
            proceed("DeKey", .cb_dekey)
            proceed("DeP3d", .cb_dep3d)
            proceed("DePac", .cb_depac)
            proceed("DePew", .cb_depew)
            proceed("DeRap", .cb_derap)
            proceed("DeRtm", .cb_dertm)
            proceed("DeTex", .cb_detex)
            proceed("DeWrp", .cb_deWrp)
            proceed("DeWss", .cb_dewss)
            proceed("ExtractPbo", .cb_extractPBo)
            proceed("IsRap", .cb_isRap)
            proceed("MakePbo", .cb_MakePbo)
            proceed("MoveFolder", .cb_MoveFolder)
            proceed("QueryAddons", .cb_queryAddons)
            proceed("SetVersion", .cb_setVersion)

        End With
        writeLog(className & "->update->dispose()")
        Console.ResetColor()

        writeLog("== End of trace ==")
        ' ReadKey holds the console open until a key is pressed; ExitThread then ends the message
        ' loop of this thread.
        Console.WriteLine("Hit a key to exit")
        Console.ReadKey()
        Application.ExitThread()
    End Sub
    ''' <summary>
    ''' For one tool: skip it unless its checkbox is enabled and checked; find its manifest entry;
    ''' refuse a missing installer name or one that resolves outside the depot; download it if
    ''' absent; check its sha1; run it silently and wait; then record the installed file's version
    ''' in the registry.
    ''' </summary>
    Private Shared Sub proceed(p1 As String, checkBox As CheckBox)
        Dim sLink As String
        Dim sFile As String
        Dim oFile As FileInfo
        Dim localDir As String
        Console.WriteLine("")
        writeLog(className & "->" & p1 & "->new()" & _ok)
        writeLog(className & "->" & p1 & "->checkAction:=" & CInt(checkBox.CheckState) & _ok)
        ' Or evaluates both operands; a disabled box and an unchecked box both end here.
        If Not checkBox.Enabled Or Not checkBox.Checked Then
            writeLog(className & "->" & p1 & "->dispoe()" & _ok)
            Return
        Else
            writeLog(className & "->" & p1 & "->getVersion()" & _ok)
            sFile = ""
            sLink = ""
            Dim sSha1 As String = ""
            ' Attributes are read by position, so the manifest's attribute order matters: 0 is the
            ' tool name, 1 the depot version, 2 the installer file, 7 the sha1. GetAttribute
            ' throws if a matching element has fewer than eight attributes.
            Using obj_reader As XmlReader = New XmlTextReader(checkVersion.local_depotFile)
                While (obj_reader.Read())
                    Select Case obj_reader.NodeType
                        Case XmlNodeType.Element
                            Dim b_reader = obj_reader.HasAttributes
                            If b_reader Then
                                ' The loop reads on to the end of the document, so if several
                                ' elements match, the last one supplies the values.
                                If obj_reader.GetAttribute(0).ToLower = p1.ToLower Then
                                    sFile = obj_reader.GetAttribute(2)
                                    sSha1 = obj_reader.GetAttribute(7)
                                    ' These registry values are written as soon as the entry is
                                    ' found, so they change even when the download, sha1 check or
                                    ' install below stops early.
                                    AddParameter(settings.AppKeyPath, p1 & "DepotVersion", obj_reader.GetAttribute(1))
                                    AddParameter(settings.AppKeyPath, p1 & "Installer", obj_reader.GetAttribute(2))
                                End If
                            End If
                    End Select
                End While
            End Using


            writeLog(className & "->" & p1 & "->install->bState=1")
            writeLog(className & "->" & p1 & "->install->bInstalled=0")

            ' For example, with depot C:\d an installer name of "..\x.exe" resolves to C:\x.exe,
            ' fails isInsideDepot and is refused.
            If sFile = "" OrElse Not isInsideDepot(sFile) Then
                writeLog(className & "->" & p1 & "->getShortLink()" & _nok)
                writeLog("result: " & "NONE")
                writeLog(className & "->" & p1 & "->dispoe()" & _ok)
                Console.WriteLine("")
                Return
            Else
                writeLog(className & "->" & p1 & "->getShortLink()" & _ok)
                writeLog("result: """ & sFile & """")

                writeLog(className & "->" & p1 & "->constructLink()")
                ' No separator is inserted, so the "url" parameter must already end with one.
                sLink = readParameter(settings.serverKeyPath, "url", "") & sFile
                writeLog("result: """ & sFile & """")


                writeLog(className & "->" & p1 & "->getFile()")
                ' A file already in the depot is not downloaded again, but it still goes through
                ' the sha1 check below.
                If Not My.Computer.FileSystem.FileExists(depot & "\" & sFile) Then
                    ' An unreachable server leaves no file, and the check below reports it.
                    Try
                        ' Only WebException is caught; other exception types leave proceed and
                        ' init.
                        My.Computer.Network.DownloadFile(sLink, depot & "\" & sFile)
                    Catch ex As Net.WebException
                        writeLog(ex.Message)
                    End Try
                    If My.Computer.FileSystem.FileExists(depot & "\" & sFile) Then
                        writeLog("Result: " & depot & "\" & sFile)
                    Else
                        writeLog("Result: failed")
                        writeLog(className & "->" & p1 & "->dispoe()" & _ok)
                        Console.WriteLine("")
                        Return
                    End If
                Else
                    writeLog(className & "->" & p1 & "->getFile->cancel /reason:file exists")
                    writeLog("Result: " & depot & "\" & sFile)

                End If

                ' The installer runs only when its sha1 is the one the manifest gives; a file
                ' that differs is removed, so that the next run downloads it again.
                Dim sDigest As String = downloadMgr.sha1Of(depot & "\" & sFile)
                If Not sDigest.Equals(sSha1, StringComparison.OrdinalIgnoreCase) Then
                    writeLog(className & "->" & p1 & "->install->cancel /reason:sha1 " & sDigest & " is not " & sSha1)
                    My.Computer.FileSystem.DeleteFile(depot & "\" & sFile)
                    Console.WriteLine("")
                    Return
                End If

                writeLog(className & "->" & p1 & "->install->prepare(System.Diagnostics.Process)")
                writeLog("FileName:=""" & sFile & """")
                writeLog("Arguments:=""" & "/S /D -silent -default" & """")
                writeLog("WorkingDirectory:=""" & depot & """")
                Dim proc As New System.Diagnostics.Process()
                proc.StartInfo.Arguments = "/S /D"
                proc.StartInfo.WorkingDirectory = depot
                proc.StartInfo.FileName = sFile
                writeLog(className & "->" & p1 & "->install->run()")
                proc.Start()
                writeLog("waitUntil System.Diagnostics.Process.WaitForExit")
                writeLog("installation of " & p1 & "....")
                ' There is no timeout, so the run waits as long as the installer does.
                proc.WaitForExit()
                proc.Dispose()
                writeLog("installation of " & p1 & "[OK]")
                Dim regkey As String = p1 & "Path"
                Dim regfile As String = p1 & "File"

                ' From here sFile no longer names the installer; it is the tool's file read back
                ' from the registry values <p1>Path and <p1>File.
                localDir = readParameter(settings.AppKeyPath, regkey, "")
                sFile = readParameter(settings.AppKeyPath, regfile, "")
                oFile = My.Computer.FileSystem.GetFileInfo(localDir & "\" & sFile)
                If oFile.Extension.ToLower = ".dll" Or oFile.Extension.ToLower = ".exe" Then
                    Dim loadVersionInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(localDir & "\" & sFile)
                    AddParameter(settings.AppKeyPath, p1 & "Version", loadVersionInfo.FileMajorPart.ToString & "." & _
                                 loadVersionInfo.FileMinorPart.ToString & "." & _
                                 loadVersionInfo.FileBuildPart.ToString & "." &
                                 loadVersionInfo.FilePrivatePart.ToString)
                    AddParameter(settings.AppKeyPath, p1 & "LegalCopyright", loadVersionInfo.LegalCopyright)
                End If

                ' Written for every tool that gets this far, whatever its file extension.
                AddParameter(settings.AppKeyPath, p1 & "isInstalled", "true")
                AddParameter(settings.AppKeyPath, p1 & "RealName", p1)

                writeLog(className & "->" & p1 & "->install->bInstalled=1")

                writeLog(className & "->" & p1 & "->dispoe()" & _ok)
                Console.WriteLine("")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Both paths are normalised by GetFullPath. The base keeps a trailing separator, so depot C:\d
    ''' with "..\d2\x" gives C:\d2\x, which does not start with C:\d\. The length test refuses names
    ''' that resolve to the depot itself, such as ".". Invalid path characters make GetFullPath
    ''' throw rather than return False.
    ''' </summary>
    Private Shared Function isInsideDepot(fileName As String) As Boolean
        Dim basePath As String = Path.GetFullPath(depot & "\")
        Dim targetPath As String = Path.GetFullPath(depot & "\" & fileName)
        Return targetPath.Length > basePath.Length AndAlso _
            targetPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Each call writes to the console and opens, appends to and closes the log file.
    ''' </summary>
    Public Shared Sub writeLog(p1 As String)
        Console.WriteLine(p1)
        My.Computer.FileSystem.WriteAllText(logFile, p1 & vbCrLf, True)
    End Sub

    ''' <summary>
    ''' SetLastError lets Marshal.GetLastWin32Error report why the console could not be allocated.
    ''' </summary>
    <DllImport("kernel32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function AllocConsole() As Boolean
    End Function
End Class
