''' <summary>
''' Fills the tool version table on Form1. local deletes the previous manifest, downloads a fresh
''' one from the server address kept in the registry, then calls fileTable once per tool row.
''' fileTable gets the local version in one of two ways: from a registry override, or from the tool
''' file's timestamp through getDate. It gets the server version from the manifest through
''' getDateFromDepot, and labels the row's checkbox Install, Unmanaged, Update or up to date. The
''' download has to finish before the lookups, since getDateFromDepot reads the file it leaves.
''' </summary>
Public Class checkVersion
    ''' <summary>
    ''' Shared initializers run once, at first use of the class, so registry changes made later in
    ''' the run are not seen by these fields.
    ''' </summary>
    Public Shared depotURL As String = registry_x86.registry.readParameter(settings.serverKeyPath, "url", "")
    ''' <summary>
    ''' This is the url value with the format value appended; with the defaults settings writes,
    ''' that is a url ending in "/" followed by "xml".
    ''' </summary>
    Public Shared dist_depotFile As String = depotURL & registry_x86.registry.readParameter(settings.serverKeyPath, "format", "")
    Public Shared local_depotFile As String = My.Application.Info.DirectoryPath & "\depot.xml"

    Public Shared Sub local()
        If My.Computer.FileSystem.FileExists(local_depotFile) Then
            ' Removing the old manifest first means a failed download cannot leave a stale one
            ' behind to be read.
            My.Computer.FileSystem.DeleteFile(local_depotFile, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
        End If

        ' A server that can't be reached leaves no depot file; the lookups below answer for that.
        Try
            My.Computer.Network.DownloadFile(dist_depotFile, local_depotFile, "", "", False, 3000, True)
        Catch ex As Net.WebException
        End Try

        ' The first argument of each call is the tool key, used both for the registry lookups and
        ' for the manifest match.
        With Form1
            fileTable("depbo", .l_local_depbo, .l_depot_depbo, .cb_depbo)
            fileTable("deogg", .l_local_deogg, .l_depot_deogg, .cb_deogg)
            fileTable("depbo", .l_local_depbo, .l_depot_depbo, .cb_depbo)
            fileTable("eliteness", .l_local_eliteness, .l_depot_eliteness, .cb_eliteness)
            fileTable("indenter", .l_local_indenter, .l_depot_indenter, .cb_indenter)
            fileTable("pboproject", .l_local_pboproject, .l_depot_pboproject, .cb_pboproject)
            fileTable("poseidon", .l_local_poseidon, .l_depot_poseidon, .cb_poseidon)
            fileTable("raptify", .l_local_rapify, .l_depot_rapify, .cb_rapify)

            fileTable("Arma3P", .l_local_a3toP, .l_depot_a3toP, .cb_a3toP)
            fileTable("ConvertWrp", .l_local_ConvertWrp, .l_depot_convertWrp, .cb_convertWrp)
            fileTable("DeKey", .l_local_deKey, .l_depot_deKey, .cb_dekey)
            fileTable("DeP3d", .l_local_deP3d, .l_depot_deP3d, .cb_dep3d)
            fileTable("DePac", .l_local_depac, .l_depot_dePac, .cb_depac)
            fileTable("DePew", .l_local_dePew, .l_depot_dePew, .cb_depew)
            fileTable("DeRap", .l_local_deRap, .l_depot_deRap, .cb_derap)
            fileTable("DeRtm", .l_local_deRtm, .l_depot_deRtm, .cb_dertm)
            fileTable("DeTex", .l_local_deTex, .l_depot_deTex, .cb_detex)
            fileTable("DeWrp", .l_local_deWrp, .l_depot_deWrp, .cb_deWrp)
            fileTable("DeWss", .l_local_deWss, .l_depot_deWss, .cb_dewss)
            fileTable("ExtractPbo", .l_local_extractPbo, .l_depot_ExtractPBO, .cb_extractPBo)
            fileTable("IsRap", .l_local_isRap, .l_depot_IsRap, .cb_isRap)
            fileTable("MakePbo", .l_local_makepbo, .l_depot_MakePBO, .cb_MakePbo)
            fileTable("MoveFolder", .l_local_MoveFolder, .l_depot_MoveFolder, .cb_MoveFolder)
            fileTable("QueryAddons", .l_local_QueryAddons, .l_depot_QueryAddons, .cb_queryAddons)
            fileTable("SetVersion", .l_local_SetVersion, .l_depot_SetVersion, .cb_setVersion)

        End With
    End Sub

    ''' <summary>
    ''' Both texts must split into exactly five hyphen parts before any comparison happens; "File
    ''' not found" and "not available" give one part each, so their Install or Unmanaged labels
    ''' stand.
    ''' </summary>
    Public Shared Sub fileTable(ByVal tool As String, ByRef local As System.Windows.Forms.Label, ByRef depot As System.Windows.Forms.Label, ByRef action As System.Windows.Forms.CheckBox)
        Dim meta As String = ""
        Dim locMeta() As String
        Dim depoMeta() As String
        Dim increment As Integer
        ' A non-empty <tool>DepotVersion value is shown instead of the file timestamp; getDate is
        ' used only when it is empty.
        meta = registry_x86.registry.readParameter(settings.AppKeyPath, tool & "DepotVersion", "")
        If meta <> "" Then
            local.Dock = DockStyle.Fill : depot.Dock = DockStyle.Fill : action.Dock = DockStyle.Fill
            local.Text = meta
        Else
            local.Dock = DockStyle.Fill : depot.Dock = DockStyle.Fill : action.Dock = DockStyle.Fill
            local.Text = checkVersion.getDate(tool)
        End If
        depot.Text = checkVersion.getDateFromDepot(tool)
        If depot.Text = "not available" Then
            action.Enabled = False
            action.Text = "Unmanaged"
        End If
        If local.Text = "File not found" Then
            action.Text = "Install"
            action.ForeColor = Color.DarkRed
            action.Checked = False
            registry_x86.registry.AddParameter(settings.AppKeyPath, tool & "IsInstalled", "false")
        End If
        locMeta = Split(local.Text, "-")
        depoMeta = Split(depot.Text, "-")
        ' Parts are compared left to right, in getDate's year-to-minute order. Example: local
        ' 2014-5-3-10-7 against depot 2014-5-12-9-0 ties on year and month, then 3 < 12 on day
        ' gives Update, and the later hour is never looked at. Each part must be an integer string
        ' for CInt.
        If locMeta.Length = 5 AndAlso depoMeta.Length = 5 Then
            For increment = 0 To 4
                ' A larger local part stops the loop with no Update, so a newer local file counts
                ' as up to date, as do five equal parts.
                If CInt(locMeta(increment)) > CInt(depoMeta(increment)) Then Exit For
                If CInt(locMeta(increment)) < CInt(depoMeta(increment)) Then
                    action.Text = "Update"
                    action.ForeColor = Color.DarkOrange
                    action.Checked = True
                    Exit For
                End If
            Next
            If action.Text <> "Update" Then
                action.ForeColor = Color.Green
                action.Text = "up to date"
                action.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the value names &lt;name&gt;Path and &lt;name&gt;File and reads both from the
    ''' application key. It returns the file's UTC last-write time as five hyphen-joined numbers
    ''' with no zero padding, so month 3 and minute 5 are written as 3 and 5.
    ''' </summary>
    Public Shared Function getDate(ByVal settingName As String)
        Dim path As String
        Dim fi As System.IO.FileInfo
        Dim file As String
        path = settingName & "Path"
        file = settingName & "File"
        path = registry_x86.registry.readParameter(settings.AppKeyPath, path, "")
        If My.Computer.FileSystem.DirectoryExists(path) Then
            file = registry_x86.registry.readParameter(settings.AppKeyPath, file, "")

            If My.Computer.FileSystem.FileExists(path & "\" & file) Then
                fi = My.Computer.FileSystem.GetFileInfo(path & "\" & file)
                Dim D() As String = {fi.LastWriteTimeUtc.Year, "-", fi.LastWriteTimeUtc.Month, "-", fi.LastWriteTimeUtc.Day, "-", fi.LastWriteTimeUtc.Hour, "-", fi.LastWriteTimeUtc.Minute}
                Return String.Concat(D)
            End If
        End If

        Return "File not found"
    End Function
    ''' <summary>
    ''' Returns the lower-cased second attribute of the first element whose first attribute matches
    ''' the key, ignoring case; attribute position, not attribute name, decides what is read.
    ''' </summary>
    Public Shared Function getDateFromDepot(ByVal settingName As String)
        If Not My.Computer.FileSystem.FileExists(local_depotFile) Then Return "not available"
        Using reader As System.Xml.XmlTextReader = New System.Xml.XmlTextReader(local_depotFile)
            ' With no resolver, no external DTD or entity named in the manifest is fetched.
            reader.XmlResolver = Nothing

            While (reader.Read())
                Select Case reader.NodeType
                    Case System.Xml.XmlNodeType.Element
                        If (reader.HasAttributes) Then
                            If reader.GetAttribute(0).ToLower = settingName.ToLower Then
                                Return reader.GetAttribute(1).ToLower
                            End If
                        End If
                End Select
            End While
        End Using

        Return "not available"
    End Function

End Class
