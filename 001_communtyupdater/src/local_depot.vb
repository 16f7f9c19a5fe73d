Imports System.Xml

Imports registry_x86.registry

Public Class local_depot
    Shared logFile As String = settings.logFolder & "\depot.rpt"
    Shared className As String = My.Application.Info.AssemblyName
    ''' <summary>
    ''' Read once, at class initialization, from the "depot" value under settings.CConfigPath.
    ''' </summary>
    Shared depot As String = readParameter(settings.CConfigPath, "depot", "")
    Public Shared logger As log4net.ILog

    ''' <summary>
    ''' Each line goes to the populate dialog's text box and to the log4net logger named "populate",
    ''' which is looked up again on every call.
    ''' </summary>
    Public Shared Sub writeLog(p1 As String)
        dialog_populate.stdout.AppendText(p1 & vbCrLf)
        logger = log4net.LogManager.GetLogger("populate")
        logger.Info(p1)
    End Sub

    ''' <summary>
    ''' Walks the local manifest and downloads into the depot each listed file that is not marked
    ''' public and not already there, reporting progress in dialog_populate.
    ''' </summary>
    Public Shared Sub populate()
        dialog_populate.l_status.Text = "Initializing..."

        writeLog("== Begin of trace ==")
        writeLog(className & "->depot->populate(-1)")

        If Not My.Computer.FileSystem.DirectoryExists(depot) Then My.Computer.FileSystem.CreateDirectory(depot)
        ' A failed manifest download leaves no depot file, and so nothing to fetch.
        If Not My.Computer.FileSystem.FileExists(checkVersion.local_depotFile) Then
            writeLog("Missing manifest, cannot continue")
            dialog_populate.l_status.Text = "Missing manifest, cannot continue"
            dialog_populate.OK_Button.Enabled = True
            ' This early exit enables the OK button but leaves bPopulateDone unset, unlike the
            ' normal end of the method.
            Exit Sub
        End If
        ' With XmlResolver set to Nothing the reader does not fetch external DTDs or entities
        ' named in the manifest.
        Using myReader As XmlReader = New XmlTextReader(checkVersion.local_depotFile) With {.XmlResolver = Nothing}
            While myReader.Read()
                Select Case myReader.NodeType
                    Case XmlNodeType.Element
                        If myReader.HasAttributes Then
                            ' Attributes are read by position: attribute 0 is compared
                            ' case-insensitively with "public" and attribute 2 gives the file
                            ' name, so an element with attributes needs at least three, else
                            ' GetAttribute(2) throws.
                            If myReader.GetAttribute(0).ToLower <> "public" Then
                                Dim fileName As String = myReader.GetAttribute(2)
                                Dim fileTargetPath As String
                                Dim fileUrl As String

                                writeLog(className & "->depot->get(""" & fileName & """)")
                                ' A file already present is kept as it is, without any check of
                                ' its content.
                                If My.Computer.FileSystem.FileExists(depot & "\" & fileName) Then
                                    writeLog("result: file already in the depot, skipped.")
                                Else

                                    fileTargetPath = depot & "\" & fileName
                                    ' The server "url" value and the file name are joined as they
                                    ' are, so the stored url must end with a separator.
                                    fileUrl = readParameter(settings.serverKeyPath, "url", "") & fileName

                                    downloadMgr.getFile(fileUrl, fileTargetPath, False)

                                    ' Success is judged only by whether the target file exists
                                    ' after the download call.
                                    If My.Computer.FileSystem.FileExists(depot & "\" & fileName) Then
                                        writeLog(className & "->depot->get(""" & fileName & """)->Succeeded")
                                    Else
                                        writeLog(className & "->depot->get(""" & fileName & """)->Failed")
                                    End If

                                    writeLog("result: """ & fileName & """")
                                End If
                            End If
                        End If
                End Select

            End While
        End Using

        writeLog(className & "->depot->finalize()")
        dialog_populate.bPopulateDone.Variable = True
        dialog_populate.l_status.Text = "All done"


        Console.WriteLine("Depot populated")

        Console.WriteLine("== End of trace ==")

    End Sub
End Class
