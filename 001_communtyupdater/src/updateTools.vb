Imports System.IO
Imports System.Xml

Imports registry_x86.registry

Public Class updateTools
    Shared className As String = My.Application.Info.AssemblyName
    ''' <summary>
    ''' Read once, at class initialization, from the "depot" value under settings.CConfigPath.
    ''' </summary>
    Shared depot As String = readParameter(settings.CConfigPath, "depot", "")

    Shared _nok As String = ""
    Shared _ok As String = ""

    ''' <summary>
    ''' Shared by every Proceed call of a run: each failed tool adds one line, and init reports them
    ''' at the end; the shown code never clears it.
    ''' </summary>
    Shared _errorList As List(Of String) = New List(Of String)

    Shared logFile As String = settings.logFolder & "\" & My.Application.Info.AssemblyName & ".rpt"
    Public Shared logger As log4net.ILog

    ''' <summary>
    ''' Locks the tools form, warns if the server does not answer a ping, makes sure the depot
    ''' folder exists, then handles each tool in turn through Proceed and reports the collected
    ''' errors.
    ''' </summary>
    Public Shared Sub init()
        dialog_upd.l_status.Text = "Initialize update"
        tools.TableLayoutPanel4.Enabled = False
        tools.Enabled = False
        tools.Button1.Text = "update in progress..."

        writeLog("== Begin of trace ==")
        Form1.Visible = False
        writeLog(className & "->init" & _ok)

        ' ping server
        writeLog("system->network->ping(" & readParameter(settings.serverKeyPath, "server", "") & ")")


        ' An empty or unresolvable server name throws instead of answering False.
        Dim bIsServerOnline As Boolean = False
        Try
            ' The ping waits up to 2000 ms; a failure only shows a warning and the update still
            ' goes on, so installers already in the depot can still be used.
            bIsServerOnline = My.Computer.Network.Ping(readParameter(settings.serverKeyPath, "server", ""), 2000)
        Catch ex As Exception
            writeLog(ex.Message)
        End Try
        If bIsServerOnline = True Then
            writeLog(className & "->bIsServerOnline:=true")
        Else
            writeLog(className & "->bIsServerOnline:=false")
            writeLog(className & "->dispose()" & _ok)
            MsgBox("Warning, failed to ping server depot. The system may not be able to download files.", vbExclamation)
        End If

        'init local depot
        writeLog(className & "->LocalDepot->path:=""" & depot & """")
        If My.Computer.FileSystem.DirectoryExists(depot) = False Then
            writeLog(className & "->LocalDepot->new()")
            My.Computer.FileSystem.CreateDirectory(depot)
        End If
        writeLog(className & "->LocalDepot->state:=ready")


        ' update
        writeLog(className & "->update->run()")
        ' Each name is the prefix of that tool's registry values, such as depboPath and depboFile
        ' for "depbo", and is matched without case against attribute 0 of the manifest; tools run
        ' one after another in this order.
        With tools


            Proceed("depbo", .cb_depbo)
            Proceed("deogg", .cb_deogg)
            Proceed("eliteness", .cb_eliteness)
            Proceed("indenter", .cb_indenter)
            Proceed("pboproject", .cb_pboproject)
            Proceed("poseidon", .cb_poseidon)
            Proceed("rapify", .cb_rapify)
            Proceed("Arma3P", .cb_a3toP)
            Proceed("ConvertWrp", .cb_convertWrp)
            Proceed("DeKey", .cb_dekey)
            Proceed("DeP3d", .cb_dep3d)
            Proceed("DePac", .cb_depac)
            Proceed("DePew", .cb_depew)
            Proceed("DeRap", .cb_derap)
            Proceed("DeRtm", .cb_dertm)
            Proceed("DeTex", .cb_detex)
            Proceed("DeWrp", .cb_deWrp)
            Proceed("DeWss", .cb_dewss)
            Proceed("ExtractPbo", .cb_extractPBo)
            Proceed("IsRap", .cb_isRap)
            Proceed("MakePbo", .cb_MakePbo)
            Proceed("MoveFolder", .cb_MoveFolder)
            Proceed("QueryAddons", .cb_queryAddons)
            Proceed("SetVersion", .cb_setVersion)

        End With

        writeLog(className & "->update->dispose()")


        Console.ResetColor()
        writeLog("== End of trace ==")

        ' Errors are only written to the log and the dialog; the message box appears only when no
        ' tool added an error.
        If _errorList.Count > 0 Then
            writeLog("Something goes wrong:")
            For Each _error As String In _errorList
                writeLog(vbTab & _error)
            Next
        Else
            MsgBox("Job done without error.", vbInformation)
        End If

        tools.Button1.Text = "Update done, you can close Community Tools Updater"
        Console.WriteLine("Update done, you can close Community Tools Updater")
        dialog_upd.bUpdateDone.Variable = True
        dialog_upd.l_status.Text = "All done"
    End Sub

    ''' <summary>
    ''' For one tool: skips it if its box is unchecked, finds its installer and sha1 in the
    ''' manifest, downloads the installer into the depot if absent, checks its digest, runs it
    ''' silently and waits, then records version details if the tool's binary is found.
    ''' </summary>
    Private Shared Sub Proceed(toolName As String, checkBox As CheckBox)
        Console.WriteLine("")
        dialog_upd.l_status.Text = "Current process is " & toolName

        Dim binaryFile As String
        Dim binaryPath As String


        writeLog(className & "->" & toolName & "->new()" & _ok)
        writeLog(className & "->" & toolName & "->checkAction:=" & checkBox.CheckState & _ok)




        If checkBox.Checked = False Then
            writeLog(className & "->" & toolName & "->dispoe()" & _ok)
        Else
            writeLog(settings.AppKeyPath & toolName & " UpdatedNeed")
            ' This value is only logged; the install below runs whether or not it says an update
            ' is needed.
            Dim bUpdateNeeded As String = readParameter(settings.AppKeyPath, toolName & "UpdateNeeded", "")
            writeLog(className & "->" & toolName & "->IUpdateNeeded:=" & bUpdateNeeded)

            writeLog(className & "->" & toolName & "->getVersion()" & _ok)
            Dim shortLink As String = ""
            Dim fileLink As String = ""
            Dim sha1 As String = ""
            ' The whole manifest is scanned, and if several elements match, the last one's values
            ' win. Attributes are taken by position (1 depot version, 2 installer file name, 7
            ' sha1), and DepotVersion and Installer are written even if the install later fails.
            Using myReader As XmlReader = New XmlTextReader(checkVersion.local_depotFile) With {.XmlResolver = Nothing}
                While myReader.Read()
                    Select Case myReader.NodeType
                        Case XmlNodeType.Element
                            If myReader.HasAttributes Then
                                If myReader.GetAttribute(0).ToLower = toolName.ToLower Then
                                    shortLink = myReader.GetAttribute(2)
                                    sha1 = myReader.GetAttribute(7)
                                    AddParameter(settings.AppKeyPath, toolName & "DepotVersion", myReader.GetAttribute(1))
                                    AddParameter(settings.AppKeyPath, toolName & "Installer", myReader.GetAttribute(2))
                                End If


                            End If
                    End Select

                End While
            End Using



            writeLog(className & "->" & toolName & "->install->bState=1")
            writeLog(className & "->" & toolName & "->install->bInstalled=0")

            ' isInsideDepot rejects installer names that would resolve outside the depot. This
            ' exit adds nothing to _errorList, so a tool missing from the manifest does not appear
            ' in the final error report.
            If shortLink = "" OrElse Not isInsideDepot(shortLink) Then
                writeLog(className & "->" & toolName & "->getShortLink()" & _nok)
                writeLog("result: NONE")
                writeLog(className & "->" & toolName & "->dispoe()" & _ok)

                Console.WriteLine("")
                Exit Sub
            End If

            writeLog(className & "->" & toolName & "->getShortLink()" & _ok)
            writeLog("result: """ & shortLink & """")

            writeLog(className & "->" & toolName & "->constructLink()")
            fileLink = readParameter(settings.serverKeyPath, "url", "") & shortLink
            writeLog("result: """ & shortLink & """")

            writeLog(className & "->" & toolName & "->getFile()")
            ' An installer already in the depot is reused without a download, but it still goes
            ' through the sha1 check below.
            If Not My.Computer.FileSystem.FileExists(depot & "\" & shortLink) Then
                downloadMgr.getFile(fileLink, depot & "\" & shortLink, False)
                If My.Computer.FileSystem.FileExists(depot & "\" & shortLink) Then
                    writeLog("Result: " & depot & "\" & shortLink)
                Else
                    writeLog("Result: failed")
                    writeLog(className & "->" & toolName & "->dispoe()" & _ok)
                    MsgBox("Install failed.", vbCritical, toolName)
                    _errorList.Add(toolName & ": Download failed")
                    Console.WriteLine("")
                    Exit Sub
                End If
            Else
                writeLog(className & "->" & toolName & "->getFile->cancel /reason:file exists")
                writeLog("Result: " & depot & "\" & shortLink)
            End If

            ' The installer runs only when its sha1 is the one the manifest gives; a file that
            ' differs is removed, so that the next run downloads it again.
            Dim digest As String = downloadMgr.sha1Of(depot & "\" & shortLink)
            ' The comparison ignores case, so the computed digest and the manifest value may
            ' differ in letter case only.
            If Not digest.Equals(sha1, StringComparison.OrdinalIgnoreCase) Then
                writeLog(className & "->" & toolName & "->install->cancel /reason:sha1 " & digest & " is not " & sha1)
                My.Computer.FileSystem.DeleteFile(depot & "\" & shortLink)
                MsgBox("Install failed.", vbCritical, toolName)
                _errorList.Add(toolName & ": Checksum mismatch")
                Exit Sub
            End If

            writeLog(className & "->" & toolName & "->install->prepare(System.Diagnostics.Process)")
            writeLog("FileName:=""" & shortLink & """")
            writeLog("Arguments:=""/S /D -silent -default""")
            writeLog("WorkingDirectory:=""" & depot & """")
            Dim installer As New System.Diagnostics.Process()
            installer.StartInfo.Arguments = "/S /D"
            installer.StartInfo.WorkingDirectory = depot
            installer.StartInfo.FileName = depot & "\" & shortLink

            writeLog(className & "->" & toolName & "->install->run()")
            ' The installer's exit code is not examined; whether it worked is judged below by
            ' whether the tool's binary exists.
            installer.Start()
            writeLog("installation of " & toolName & "....")

            writeLog("waitUntil System.Diagnostics.Process.WaitForExit")
            ' WaitForExit blocks until the installer ends, so two installers never run at once and
            ' the binary check sees the finished install.
            installer.WaitForExit()
            installer.Dispose()
            writeLog("installation of " & toolName & "[OK]")

            Dim binaryPathSetting As String = toolName & "Path"
            Dim binaryFileSetting As String = toolName & "File"

            binaryPath = readParameter(settings.AppKeyPath, binaryPathSetting, "")

            binaryFile = readParameter(settings.AppKeyPath, binaryFileSetting, "")

            ' Success means the file named by the tool's Path and File values exists; for "DeKey",
            ' that is the DeKeyPath value joined to "DeKey.exe" by a backslash.
            If Not My.Computer.FileSystem.FileExists(binaryPath & "\" & binaryFile) Then
                writeLog(className & "->" & toolName & "->install->bInstalled=0")
                writeLog(className & "->" & toolName & "->dispoe()" & _ok)

                _errorList.Add(toolName & ": Download failed")
                MsgBox("Install failed.", vbCritical, toolName)
            Else
                Dim _fileInfo As FileInfo = My.Computer.FileSystem.GetFileInfo(binaryPath & "\" & binaryFile)
                ' Version details come only from .dll or .exe files; for "Arma3P", whose default
                ' file is Arma3P.cmd, isInstalled is still set, but Version is not written and
                ' UpdateNeeded is not reset to 0.
                If _fileInfo.Extension.ToLower = ".dll" Or _fileInfo.Extension.ToLower = ".exe" Then
                    Dim _fileVersion As FileVersionInfo = FileVersionInfo.GetVersionInfo(binaryPath & "\" & binaryFile)
                    AddParameter(settings.AppKeyPath, toolName & "Version", _fileVersion.FileMajorPart.ToString & "." & _fileVersion.FileMinorPart.ToString & "." & _fileVersion.FileBuildPart.ToString & "." & _fileVersion.FilePrivatePart.ToString)
                    AddParameter(settings.AppKeyPath, toolName & "LegalCopyright", _fileVersion.LegalCopyright)
                    AddParameter(settings.AppKeyPath, toolName & "UpdateNeeded", "0")
                End If
                AddParameter(settings.AppKeyPath, toolName & "isInstalled", "true")
                AddParameter(settings.AppKeyPath, toolName & "RealName", toolName)

                writeLog(className & "->" & toolName & "->install->bInstalled=1")
                writeLog(className & "->" & toolName & "->dispoe()" & _ok)


            End If


        End If


    End Sub

    ''' <summary>
    ''' GetFullPath resolves "..", so with depot D:\d the name "..\x.exe" becomes D:\x.exe and fails
    ''' the prefix test. Because the base ends in a backslash, "..\d2\x.exe" (D:\d2\x.exe) does not
    ''' match D:\d\ either, and "." resolves to the depot itself, which the length test rejects.
    ''' </summary>
    Private Shared Function isInsideDepot(fileName As String) As Boolean
        Dim basePath As String = Path.GetFullPath(depot & "\")
        Dim targetPath As String = Path.GetFullPath(depot & "\" & fileName)
        Return targetPath.Length > basePath.Length AndAlso _
            targetPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Writes each line to the log4net logger named "update" (looked up again on every call), then
    ''' to the console, then to the update dialog's text box.
    ''' </summary>
    Public Shared Sub writeLog(p1 As String)
        logger = log4net.LogManager.GetLogger("update")
        logger.Info(p1)
        Console.WriteLine(p1)
        dialog_upd.stdout.AppendText(p1 & vbCrLf)

    End Sub


End Class
