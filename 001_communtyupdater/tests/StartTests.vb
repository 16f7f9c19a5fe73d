''' <summary>
''' Tests start-up: the splash opening a tools window filled from the manifest, fileTable's
''' classification of a tool, the failure state when the depot cannot be reached, row removal,
''' checkbox relabelling, menu picks and the details dialog. Each test reads the manifest the
''' fixture serves, in which DeKey, DePac and deogg are listed and SetVersion is not. It shares the
''' "updater" collection with MenuTests, so the two classes never run at the same time.
''' </summary>
<Collection("updater")>
Public Class StartTests
    <Fact>
    Public Sub SplashFillsTheToolsWindowFromTheDepot()
        Dim splash As New Splash
        ' Show is expected to finish start-up itself: afterwards the splash is disposed and the
        ' tools window is visible.
        splash.Show()
        Dim tools As tools = Global.communty_updater.My.Forms.tools
        Assert.True(tools.Visible)
        Assert.True(splash.IsDisposed)
        Assert.Equal("Community Tools Updater", tools.Text)
        Assert.Equal("Manifest updated", tools.DepotToolStripMenuItem.Text)
        ' Versions are shown as hyphen-separated parts.
        Assert.Equal("0-5-1-2-0", tools.l_depot_deKey.Text)
        Assert.Equal("Install", tools.cb_dekey.Text)
        Assert.True(tools.cb_dekey.Enabled)
        Assert.Equal("not available", tools.l_depot_SetVersion.Text)
        Assert.False(tools.cb_setVersion.Enabled)
        tools.Close()
    End Sub

    ''' <summary>
    ''' DeKey and DePac are listed at 0-5-1-2-0; SetVersion is not listed.
    ''' </summary>
    <Theory>
    <InlineData("DeKey", "", False, "Install")>
    <InlineData("DeKey", "0-5-0-30-117", True, "Update")>
    <InlineData("DePac", "0-5-1-2-0", True, "up to date")>
    <InlineData("DePac", "1-0-0-0-0", True, "up to date")>
    <InlineData("SetVersion", "0-5-1-2-0", True, "Unmanaged")>
    Public Sub FileTableClassifiesEachTool(tool As String, recorded As String, installed As Boolean, expected As String)
        ' A window is started and closed first, so the rest runs against the state that start-up
        ' leaves.
        UpdaterFixture.StartedTools().Close()
        ' Each case gets its own folder; DePac with "up to date" gives "classify-DePacuptodate".
        Dim folder As String = Directory.CreateDirectory(Path.Combine(UpdaterFixture.Scratch, "classify-" & tool & expected.Replace(" ", ""))).FullName
        registry.AddParameter(settings.AppKeyPath, tool & "Path", folder)
        registry.AddParameter(settings.AppKeyPath, tool & "File", tool & ".exe")
        registry.AddParameter(settings.AppKeyPath, tool & "DepotVersion", recorded)
        ' The tool counts as installed only if its file exists in the recorded folder.
        If installed Then File.WriteAllText(Path.Combine(folder, tool & ".exe"), "tool")

        Dim local As New Label, depot As New Label, action As New CheckBox, details As New Label
        checkVersion.fileTable(tool, local, depot, action, details)

        Assert.Equal(expected, action.Text)
        ' Only "Update" starts checked, and only "Unmanaged" is disabled.
        Assert.Equal(expected = "Update", action.Checked)
        Assert.Equal(expected <> "Unmanaged", action.Enabled)
        Assert.Equal(If(installed, "true", "false"), registry.readParameter(settings.AppKeyPath, tool & "IsInstalled", ""))
    End Sub

    ''' <summary>
    ''' Nothing listens at the manifest's address and the server's name does not resolve.
    ''' </summary>
    <Fact>
    Public Sub UnreachableDepotStartsInTheFailureState()
        Dim served As String = checkVersion.dist_depotFile
        ' FreePort gives a port nothing listens on, and names under ".invalid" never resolve, so
        ' both the manifest download and the ping fail.
        checkVersion.dist_depotFile = "http://127.0.0.1:" & UpdaterFixture.FreePort() & "/tools/xml"
        Global.communty_updater.My.MySettings.Default("server") = "nohost.invalid"
        Try
            Dim splash As New Splash
            splash.Show()
            Dim tools As tools = Global.communty_updater.My.Forms.tools
            Assert.True(tools.Visible)
            Assert.Equal("Failure", tools.DepotToolStripMenuItem.Text)
            Assert.Equal("not available", tools.l_depot_deKey.Text)
            Assert.False(tools.cb_dekey.Enabled)

            ' ToolName is shared, and the dialog reads it when it is shown.
            Dialog_update.ToolName = "dekey"
            Dim details As New Dialog_update
            details.Show()
            Assert.Equal("Application is not ready", details.l_stared.Text)
            details.Close()

            local_depot.populate()
            Assert.Equal("Missing manifest, cannot continue", Global.communty_updater.My.Forms.dialog_populate.l_status.Text)
            tools.Close()
        Finally
            ' The Finally block restores the served URL, the server name and the settings, so
            ' later tests in the collection start from the normal state.
            checkVersion.dist_depotFile = served
            Global.communty_updater.My.MySettings.Default("server") = "127.0.0.1"
            settings.init()
            UpdaterFixture.ForgetDialogs()
        End Try
    End Sub

    <Fact>
    Public Sub RemoveRowMovesUpTheRowsBelowPastEmptyCells()
        Using window As New tools
            Dim panel As New TableLayoutPanel With {.ColumnCount = 2, .RowCount = 3}
            For row As Integer = 0 To 2
                panel.RowStyles.Add(New RowStyle)
            Next
            Dim removed As New Label, below As New Label
            panel.Controls.Add(removed, 0, 0)
            panel.Controls.Add(below, 0, 2)
            ' Removing row 0 moves the label from row 2 up to row 1, even though row 1 holds
            ' nothing, and RowCount drops from 3 to 2.
            window.RemoveRow(panel, 0)
            Assert.False(panel.Controls.Contains(removed))
            Assert.Equal(1, panel.GetRow(below))
            Assert.Equal(2, panel.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub CheckingAnUpToDateToolForcesItsReinstall()
        Dim tools As tools = UpdaterFixture.StartedTools()
        tools.cb_dekey.Text = "up to date"
        tools.cb_dekey.Checked = True
        Assert.Equal("Force reinstall", tools.cb_dekey.Text)
        tools.cb_dekey.Checked = False
        Assert.Equal("Up to date", tools.cb_dekey.Text)
        tools.Close()
    End Sub

    <Fact>
    Public Sub ContextMenuPicksToolsByTheirLabel()
        Dim tools As tools = UpdaterFixture.StartedTools()
        ' Unchecking everything first means each menu's own picks are all that is checked. The
        ' first menu picks only "Install" labels; the second picks "Install" and "Update".
        tools.UncheckAllToolStripMenuItem.PerformClick()
        tools.cb_dekey.Text = "Install"
        tools.cb_depac.Text = "up to date"
        tools.cb_deogg.Text = "Update"
        tools.InstallOfUninstalledToolStripMenuItem.PerformClick()
        Assert.True(tools.cb_dekey.Checked)
        Assert.False(tools.cb_depac.Checked)
        Assert.False(tools.cb_deogg.Checked)
        Assert.False(tools.cb_setVersion.Checked)

        tools.UncheckAllToolStripMenuItem.PerformClick()
        tools.PutMeUpToDateToolStripMenuItem.PerformClick()
        Assert.True(tools.cb_dekey.Checked)
        Assert.False(tools.cb_depac.Checked)
        Assert.True(tools.cb_deogg.Checked)
        Assert.False(tools.cb_setVersion.Checked)
        tools.Close()
    End Sub

    <Fact>
    Public Sub DetailsShowTheManifestEntryOrItsAbsence()
        UpdaterFixture.StartedTools().Close()
        ' The expected size comes from installer.exe in the test folder, so the deogg installer
        ' the fixture serves must be that file.
        Dim installer As New FileInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "installer.exe"))

        Dialog_update.ToolName = "deogg"
        Dim listed As New Dialog_update
        listed.Show()
        Assert.Equal("0-5-1-2-0", listed.l_version.Text)
        Assert.Equal("deogg_setup.exe", listed.l_installer.Text)
        Assert.Equal("dll", listed.l_type.Text)
        ' FormatNumber groups digits under the current culture, for example 12345 as "12,345" in
        ' en-US.
        Assert.Equal(FormatNumber(installer.Length, 0, TriState.True) & " bytes", listed.l_fileSize.Text)
        ' A sha1 written in hex is 40 characters long.
        Assert.Equal(40, listed.l_sha1.Text.Length)
        Assert.Equal("Application is ready", listed.l_stared.Text)
        listed.Close()

        Dialog_update.ToolName = "setversion"
        Dim unlisted As New Dialog_update
        unlisted.Show()
        ' A tool with no manifest entry shows "<!defined>" in its fields and is reported as not
        ' ready.
        Assert.Equal("<!defined>", unlisted.l_version.Text)
        Assert.Equal("<!defined>", unlisted.l_sha1.Text)
        Assert.Equal("Application is not ready", unlisted.l_stared.Text)
        unlisted.Close()
    End Sub
End Class
