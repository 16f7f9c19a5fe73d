' Downloads the depot manifest, then fills one row of labels and a checkbox on the tools form per
' tool and records per-tool flags in the registry. local() drives the run: it fetches depot.xml,
' shows the form hidden, calls fileTable for each tool and only then makes the form visible.
' fileTable compares a version string stored in the registry with the one the manifest gives, and
' picks Install, Update, up to date or Unmanaged. The manifest lookups read the downloaded
' depot.xml, so until local() has fetched it they answer with their not-found markers.
Imports registry_x86.registry
Imports log4net
Imports System.Xml

Public Class checkVersion
    Public Shared logger As ILog
    ''' <summary>
    ''' The remote manifest address is the registry url value followed directly by the format value,
    ''' joined with no separator; both default to empty.
    ''' </summary>
    Public Shared depotURL As String = readParameter(settings.serverKeyPath, "url", "")
    Public Shared dist_depotFile As String = depotURL & readParameter(settings.serverKeyPath, "format", "")
    ''' <summary>
    ''' The manifest is always saved as depot.xml in the application's own folder, where both lookup
    ''' functions read it.
    ''' </summary>
    Public Shared local_depotFile As String = My.Application.Info.DirectoryPath & "\depot.xml"
    Dim Shared logFile As String = settings.logFolder & "\CheckVersion.rpt"

    ''' <summary>
    ''' A logger named default is fetched on every call and kept in the shared logger field.
    ''' </summary>
    Public Shared Sub writeLog(p1 As String)
        logger = LogManager.GetLogger("default")
        logger.Info(p1)
    End Sub

    Public Shared Sub local()

        ' Any earlier depot.xml is removed first, so a failed download cannot leave an old
        ' manifest to be read; getFile is asked to show its progress UI.
        If My.Computer.FileSystem.FileExists(local_depotFile) Then My.Computer.FileSystem.DeleteFile(local_depotFile)
        downloadMgr.getFile(dist_depotFile, local_depotFile, True)
        ' Local Version
        Dim tOpen As Boolean = False
        ' The form is shown and at once hidden so its rows can be filled off screen; the loop then
        ' spins, without yielding, until a form named tools is among the open forms.
        tools.Show()
        tools.Visible = False
        While tOpen = False
            For Each fm In My.Application.OpenForms
                If fm.Name = "tools" Then tOpen = True
            Next
        End While
        ' The first argument is the tool key: it prefixes the registry values Path, File,
        ' DepotVersion, updateNeeded and IsInstalled, and is matched without regard to case
        ' against each manifest element's first attribute.
        fileTable("depbo", tools.l_local_depbo, tools.l_depot_depbo, tools.cb_depbo, tools.l_tech_DePbo)
        fileTable("deogg", tools.l_local_deogg, tools.l_depot_deogg, tools.cb_deogg, tools.l_tech_DeOgg)
        ' A second depbo call fills the same controls again and rewrites the same registry flags.
        fileTable("depbo", tools.l_local_depbo, tools.l_depot_depbo, tools.cb_depbo, tools.l_tech_DePbo)
        fileTable("eliteness", tools.l_local_eliteness, tools.l_depot_eliteness, tools.cb_eliteness, tools.l_tech_Eliteness)
        fileTable("indenter", tools.l_local_indenter, tools.l_depot_indenter, tools.cb_indenter, tools.l_tech_indenter)
        fileTable("pboproject", tools.l_local_pboproject, tools.l_depot_pboproject, tools.cb_pboproject, tools.l_tech_pboproject)
        fileTable("poseidon", tools.l_local_poseidon, tools.l_depot_poseidon, tools.cb_poseidon, tools.l_tech_poseidonTools)
        fileTable("rapify", tools.l_local_rapify, tools.l_depot_rapify, tools.cb_rapify, tools.l_tech_rapify)
        fileTable("Arma3P", tools.l_local_a3toP, tools.l_depot_a3toP, tools.cb_a3toP, tools.l_tech_A3toP)
        fileTable("ConvertWrp", tools.l_local_ConvertWrp, tools.l_depot_convertWrp, tools.cb_convertWrp, tools.l_tech_convertWrp)
        fileTable("DeKey", tools.l_local_deKey, tools.l_depot_deKey, tools.cb_dekey, tools.l_tech_DeKey)
        fileTable("DeP3d", tools.l_local_deP3d, tools.l_depot_deP3d, tools.cb_dep3d, tools.l_tech_deP3d)
        fileTable("DePac", tools.l_local_depac, tools.l_depot_dePac, tools.cb_depac, tools.l_tech_DePac)
        fileTable("DePew", tools.l_local_dePew, tools.l_depot_dePew, tools.cb_depew, tools.l_tech_DePew)
        fileTable("DeRap", tools.l_local_deRap, tools.l_depot_deRap, tools.cb_derap, tools.l_tech_DeRap)
        fileTable("DeRtm", tools.l_local_deRtm, tools.l_depot_deRtm, tools.cb_dertm, tools.l_tech_deRtm)
        fileTable("DeTex", tools.l_local_deTex, tools.l_depot_deTex, tools.cb_detex, tools.l_tech_DeTex)
        fileTable("DeWrp", tools.l_local_deWrp, tools.l_depot_deWrp, tools.cb_deWrp, tools.l_tech_DeWrp)
        fileTable("DeWss", tools.l_local_deWss, tools.l_depot_deWss, tools.cb_dewss, tools.l_tech_DeWss)
        fileTable("ExtractPbo", tools.l_local_extractPbo, tools.l_depot_ExtractPBO, tools.cb_extractPBo, tools.l_tech_ExtractPbo)
        fileTable("IsRap", tools.l_local_isRap, tools.l_depot_IsRap, tools.cb_isRap, tools.l_tech_isRap)
        fileTable("MakePbo", tools.l_local_makepbo, tools.l_depot_MakePBO, tools.cb_MakePbo, tools.l_tech_makePBO)
        fileTable("MoveFolder", tools.l_local_MoveFolder, tools.l_depot_MoveFolder, tools.cb_MoveFolder, tools.l_tech_MoveFolder)
        fileTable("QueryAddons", tools.l_local_QueryAddons, tools.l_depot_QueryAddons, tools.cb_queryAddons, tools.l_tech_QueryAddons)
        fileTable("SetVersion", tools.l_local_SetVersion, tools.l_depot_SetVersion, tools.cb_setVersion, tools.l_tech_SetVersion)
        tools.Visible = True
    End Sub

    ''' <summary>
    ''' Fills one tool's row in place through the controls passed in. The local label ends up
    ''' showing the tool's DepotVersion registry value and the depot label the manifest version; the
    ''' file on disk only decides Install.
    ''' </summary>
    Public Shared Sub fileTable(tool As String, ByRef local As Label, ByRef depot As Label, ByRef action As CheckBox, ByRef techLabel As Label)
        writeLog("checkVersion(" & tool & ", " & local.Name.ToLower & ", " & depot.Name.ToLower & ", " & action.Name.ToLower & ", " & techLabel.Name.ToLower & ") ")
        Dim depot_Version As String = ""
        ' These two texts are provisional: local is overwritten with the registry version below
        ' and depot is read again.
        depot.Text = getDateFromDepot(tool)
        local.Text = getDateFromLocal(tool)
        techLabel.FlatStyle = FlatStyle.System
        depot_Version = registry_x86.registry.readParameter(settings.AppKeyPath, tool & "DepotVersion", "")
        writeLog("depotVersion=" & depot_Version)
        techLabel.Text = "<get Data>"
        local.Dock = DockStyle.Fill
        depot.Dock = DockStyle.Fill
        action.Dock = DockStyle.Fill
        techLabel.Dock = DockStyle.Fill
        local.TextAlign = Drawing.ContentAlignment.MiddleCenter
        action.TextAlign = Drawing.ContentAlignment.MiddleCenter
        action.CheckAlign = Drawing.ContentAlignment.MiddleLeft
        depot.TextAlign = Drawing.ContentAlignment.MiddleCenter
        techLabel.TextAlign = Drawing.ContentAlignment.MiddleCenter
        techLabel.FlatStyle = FlatStyle.Standard
        local.Text = depot_Version
        depot.Text = getDateFromDepot(tool)
        writeLog("getDateFromDepot=" & depot.Text)
        techLabel.Text = "[ Details ]"
        techLabel.Cursor = Cursors.Hand
        action.Cursor = Cursors.Hand

        getAdditionalInfo(tool)
        techLabel.AutoSize = True
        ' Not available means no manifest or no element for this tool. Such a text has no five
        ' fields, so the comparison is skipped and the row stays Unmanaged unless the file is
        ' missing, which turns the text to Install while the box stays disabled.
        If depot.Text = "not available" Then
            action.Enabled = False
            action.Text = "Unmanaged"
        End If
        ' By this point local.Text holds the registry DepotVersion value, so this branch runs only
        ' when that value is the literal text File not found; the check against the file on disk
        ' comes further down.
        If local.Text = "File not found" Then

            action.Text = "Install"
            AddParameter(settings.AppKeyPath, tool & "updateNeeded", "1")
            action.ForeColor = Color.DarkRed
            action.Checked = False
            writeLog(settings.AppKeyPath & "; " & tool & "IsInstalled; false")
            AddParameter(settings.AppKeyPath, tool & "IsInstalled", "false")
        Else
            AddParameter(settings.AppKeyPath, tool & "IsInstalled", "true")
        End If

        writeLog("local=" & local.Text)
        writeLog("depot=" & depot.Text)
        ' Check for update
        Dim loc As String() = Split(local.Text, "-")
        ' When either text does not split into five fields, as with not available or an empty
        ' registry value, the comparison is skipped and the action text stays as set above, often
        ' empty.
        Dim dep As String() = Split(depot.Text, "-")
        ' Проверяем, чтобы разбитые строки обоих файлов состояли из пяти элементов, например "0-5-0-30-117"
        If loc.Length = 5 AndAlso dep.Length = 5 Then
            Dim a As Integer
            ' The five fields are compared in order and the first that differs decides: lower
            ' locally marks Update, so local "0-5-0-30-117" against depot "0-5-1-2-0" becomes
            ' Update at the third field, and local "1-0-0-0-0" is up to date. CInt throws on a
            ' field that is not a number.
            For a = 0 To 4
                If CInt(loc(a)) > CInt(dep(a)) Then Exit For
                If CInt(loc(a)) < CInt(dep(a)) Then
                    action.Text = "Update"

                    AddParameter(settings.AppKeyPath, tool & "UpdateNeeded", "1")
                    action.ForeColor = Color.DarkOrange
                    action.Checked = True
                    Exit For
                End If
            Next a
            ' Any outcome other than Update lands here, including versions equal in all five
            ' fields, which run the loop to the end.
            If action.Text <> "Update" Then
                AddParameter(settings.AppKeyPath, tool & "updateNeeded", "0")
                action.ForeColor = Color.Green
                action.Text = "up to date"
            End If
        End If
        ' Or evaluates both sides, so the file on disk is checked again here. An empty action
        ' text, left when the comparison was skipped, also leads to Install, and a missing file
        ' overrides an Update or up to date result.
        If getDateFromLocal(tool) = "File not found" Or action.Text = "" Then
            action.Text = "Install"
            AddParameter(settings.AppKeyPath, tool & "updateNeeded", "1")
            action.ForeColor = Color.DarkRed
            action.Checked = False
            writeLog(settings.AppKeyPath & "; " & tool & "IsInstalled; false")
            AddParameter(settings.AppKeyPath, tool & "IsInstalled", "false")
            If action.Text = "" Then
                local.Text = getDateFromLocal(tool)
            End If
        End If
        ' Empty comes from the empty default passed when DepotVersion was read.
        If local.Text = "" Then
            local.Text = "unlinked"
        End If
        writeLog(vbNewLine)
    End Sub

    ''' <summary>
    ''' Reads the tool's Path and File registry values and, when the folder and the file both exist,
    ''' returns the file's UTC last-write time as year-month-day-hour-minute with no zero padding,
    ''' so minute 5 appears as 5. With no As clause the result is typed Object. An empty Path fails
    ''' DirectoryExists and yields File not found.
    ''' </summary>
    Public Shared Function getDateFromLocal(settingName As String)
        writeLog(settingName)
        Dim pathSetting As String = settingName & "Path"
        Dim fileSetting As String = settingName & "File"
        Dim path As String = registry_x86.registry.readParameter(settings.AppKeyPath, pathSetting, "")
        writeLog("path=" & path)
        If My.Computer.FileSystem.DirectoryExists(path) Then
            Dim fileName As String = registry_x86.registry.readParameter(settings.AppKeyPath, fileSetting, "")
            writeLog("strPath=" & pathSetting)
            writeLog("strPath=" & fileSetting)
            If My.Computer.FileSystem.FileExists(path & "\" & fileName) Then
                Dim tool As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(path & "\" & fileName)
                writeLog("Return " & tool.LastWriteTimeUtc.Year & "-" & tool.LastWriteTimeUtc.Month & "-" & tool.LastWriteTimeUtc.Day & "-" &
                         tool.LastWriteTimeUtc.Hour & "-" & tool.LastWriteTimeUtc.Minute)
                Return tool.LastWriteTimeUtc.Year & "-" & tool.LastWriteTimeUtc.Month & "-" & tool.LastWriteTimeUtc.Day & "-" &
                         tool.LastWriteTimeUtc.Hour & "-" & tool.LastWriteTimeUtc.Minute
            End If
        End If
        writeLog("return File not found")
        Return "File not found"
    End Function

    ''' <summary>
    ''' Scans the manifest in document order; the first element whose first attribute equals the
    ''' name, ignoring case, wins, and its second attribute is returned lowercased as the
    ''' dash-separated version fileTable splits. A matching element needs at least two attributes,
    ''' since GetAttribute(1) throws otherwise.
    ''' </summary>
    Public Shared Function getDateFromDepot(settingName As String)
        ' local() downloads depot.xml before any lookup; a failed download leaves none.
        If Not My.Computer.FileSystem.FileExists(local_depotFile) Then Return "not available"
        Using reader As XmlReader = New XmlTextReader(local_depotFile)
            While reader.Read()
                Select Case reader.NodeType
                    Case Xml.XmlNodeType.Element
                        If reader.HasAttributes Then
                            If reader.GetAttribute(0).ToLower = settingName.ToLower Then
                                Return reader.GetAttribute(1).ToLower
                            End If
                        End If
                End Select
            End While
        End Using
        Return "not available"
    End Function
    ''' <summary>
    ''' Same scan as getDateFromDepot, but returns the fourth and eighth attributes joined by a
    ''' semicolon, so a matching element needs at least eight; its miss marker is not_found rather
    ''' than not available.
    ''' </summary>
    Public Shared Function  getAdditionalInfo(settingName As String)
        If Not My.Computer.FileSystem.FileExists(local_depotFile) Then Return "not_found"
        Using reader As XmlReader = New XmlTextReader(local_depotFile)
            While reader.Read()
                Select Case reader.NodeType
                    Case Xml.XmlNodeType.Element
                        If reader.HasAttributes Then
                            If reader.GetAttribute(0).ToLower = settingName.ToLower Then
                                Return reader.GetAttribute(3).ToLower & ";" & reader.GetAttribute(7).ToLower
                            End If
                        End If
                End Select
            End While
        End Using
        Return "not_found"
    End Function
End Class
