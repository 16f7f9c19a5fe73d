''' <summary>
''' Tests the tools window's menu items by clicking them with PerformClick. A ModalAnswerer answers
''' the modal dialogs that open and records what they said, and UpdaterFixture supplies the started
''' window, the depot path and the path an item asks to open. Belonging to the "updater" collection
''' makes xUnit run these tests one after another with the other classes in that collection, since
''' they share forms, settings and the depot folder. Dispose runs after each test and has
''' UpdaterFixture forget the dialogs.
''' </summary>
<Collection("updater")>
Public Class MenuTests
    Implements IDisposable

    ''' <summary>
    ''' Said must hold exactly one entry, or Single throws. The text after the first ": " is
    ''' returned, so "Title: No local depot" gives "No local depot".
    ''' </summary>
    Private Shared Function Message(answerer As ModalAnswerer) As String
        Return answerer.Said.Single().Substring(answerer.Said.Single().IndexOf(": ") + 2)
    End Function

    <Fact>
    Public Sub PopulateDownloadsWhatTheDepotLacksAndSkipsTheRest()
        Dim tools As tools = UpdaterFixture.StartedTools()
        ' Deleting the depot first means populate has to create it and download every listed
        ' installer.
        If Directory.Exists(UpdaterFixture.Depot) Then Directory.Delete(UpdaterFixture.Depot, True)
        ' True for any window other than dialog_populate, and for that dialog only once its OK
        ' button is enabled.
        Dim ready As Func(Of Form, Boolean) = Function(window) Not TypeOf window Is dialog_populate OrElse CType(window, dialog_populate).OK_Button.Enabled
        Using answerer As New ModalAnswerer(DialogResult.Yes, ready)
            tools.PopulateLocalDepotToolStripMenuItem.PerformClick()
        End Using
        Dim populate As dialog_populate = Global.communty_updater.My.Forms.dialog_populate
        Assert.Equal("All done", populate.l_status.Text)
        ' Ordinal order puts the upper-case names before "deogg".
        Assert.Equal({"DeKey_setup.exe", "DePac_setup.exe", "deogg_setup.exe"}, Directory.GetFiles(UpdaterFixture.Depot).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal))
        Assert.False(tools.PopulateLocalDepotToolStripMenuItem.Enabled)

        ' The second pass changes one installer and deletes another. The changed file must
        ' survive, because populate skips files that are present, while the deleted one is
        ' downloaded again.
        File.WriteAllText(Path.Combine(UpdaterFixture.Depot, "DePac_setup.exe"), "present")
        File.Delete(Path.Combine(UpdaterFixture.Depot, "DeKey_setup.exe"))
        populate.stdout.Clear()
        local_depot.populate()
        Assert.Equal("present", File.ReadAllText(Path.Combine(UpdaterFixture.Depot, "DePac_setup.exe")))
        Assert.True(File.Exists(Path.Combine(UpdaterFixture.Depot, "DeKey_setup.exe")))
        ' Two skip lines are expected, one for DePac and one for deogg.
        Assert.Equal(2, populate.stdout.Text.Split({vbLf}, StringSplitOptions.None).Count(Function(line) line.StartsWith("result: file already in the depot, skipped.")))
        tools.Close()
    End Sub

    <Fact>
    Public Sub ClearLeavesTheDepotFolderEmpty()
        Dim tools As tools = UpdaterFixture.StartedTools()
        Directory.CreateDirectory(UpdaterFixture.Depot)
        File.WriteAllText(Path.Combine(UpdaterFixture.Depot, "DeKey_setup.exe"), "installer")
        Using answerer As New ModalAnswerer(DialogResult.Yes)
            tools.ClearLocalDepotToolStripMenuItem.PerformClick()
        End Using
        ' Clearing removes what is inside the depot but keeps the folder itself.
        Assert.True(Directory.Exists(UpdaterFixture.Depot))
        Assert.Empty(Directory.GetFileSystemEntries(UpdaterFixture.Depot))
        tools.Close()
    End Sub

    <Fact>
    Public Sub ExploreOpensTheDepotOrSaysThereIsNone()
        Dim tools As tools = UpdaterFixture.StartedTools()
        Directory.CreateDirectory(UpdaterFixture.Depot)
        Assert.Equal(UpdaterFixture.Depot, UpdaterFixture.Explored(AddressOf tools.ExploreLocalDepotToolStripMenuItem.PerformClick))

        ' Once the folder is gone, the same item shows a message instead of opening anything.
        Directory.Delete(UpdaterFixture.Depot, True)
        Using answerer As New ModalAnswerer(DialogResult.OK)
            tools.ExploreLocalDepotToolStripMenuItem.PerformClick()
            Assert.Equal("No local depot", Message(answerer))
        End Using
        tools.Close()
    End Sub

    <Fact>
    Public Sub DepotMenuSaysWhenTheManifestIsMissing()
        Dim tools As tools = UpdaterFixture.StartedTools()
        File.Delete(checkVersion.local_depotFile)
        Using answerer As New ModalAnswerer(DialogResult.OK)
            tools.DepotToolStripMenuItem.PerformClick()
            Assert.Equal("Missing manifest, cannot continue", Message(answerer))
        End Using
        tools.Close()
    End Sub

    <Fact>
    Public Sub ViewLogOpensTheLogsTheLoggersWrite()
        Dim tools As tools = UpdaterFixture.StartedTools()
        Dim logs As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Logs")
        Assert.Equal(Global.communty_updater.My.Application.Info.DirectoryPath & "\Logs", UpdaterFixture.Explored(AddressOf tools.ViewLogToolStripMenuItem.PerformClick))
        ' Checks that the test's Logs folder and the application's Logs folder are the same
        ' folder.
        Assert.Equal(Path.GetFullPath(logs), Path.GetFullPath(Global.communty_updater.My.Application.Info.DirectoryPath & "\Logs"))
        tools.Close()

        ' A fresh marker means the assertions can only match lines written by this test.
        Dim marker As String = Guid.NewGuid().ToString("N")
        downloadMgr.writeLog(marker)
        updateTools.writeLog(marker)
        local_depot.writeLog(marker)
        Dim written As String
        ' FileShare.ReadWrite allows reading while a logger may still hold the file open; Single
        ' expects exactly one log file.
        Using reader As New StreamReader(New FileStream(Directory.GetFiles(logs).Single(), FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            written = reader.ReadToEnd()
        End Using
        For Each logger As String In {"download", "update", "populate"}
            Assert.Contains(logger & " - " & marker, written)
        Next
        ' Entries from the "default" and "user" loggers are also expected in the same file.
        For Each logger As String In {"default - checkVersion(", "user - "}
            Assert.Contains(logger, written)
        Next
    End Sub

    <Fact>
    Public Sub AboutShowsTheDescriptionUnderTheTitleSetting()
        Dim tools As tools = UpdaterFixture.StartedTools()
        ' The title setting becomes the text before ": " in the About message.
        Global.communty_updater.My.MySettings.Default.test = "About the updater"
        Using answerer As New ModalAnswerer(DialogResult.OK)
            tools.AboutToolStripMenuItem.PerformClick()
            Assert.StartsWith("About the updater: Community Tools Updater keeps the community tools up to date.", answerer.Said.Single())
        End Using
        tools.Close()
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        Dim tools As tools = UpdaterFixture.StartedTools()
        tools.ExitToolStripMenuItem.PerformClick()
        Assert.True(tools.IsDisposed)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        UpdaterFixture.ForgetDialogs()
    End Sub
End Class
