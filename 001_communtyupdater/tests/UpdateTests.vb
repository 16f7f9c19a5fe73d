''' <summary>
''' Tests the Install - Update path of the updater from end to end. Each test gets the tools window
''' from the shared "updater" fixture, points the registry install paths at a scratch folder, checks
''' one tool and presses install through InstallUpdate, which answers each modal window as it opens.
''' Results are read back from files on disk, from registry values under settings.AppKeyPath and
''' from the texts the dialogs showed. Dispose drops the cached dialogs after every test, so their
''' timers cannot start another update later.
''' </summary>
<Collection("updater")>
Public Class UpdateTests
    Implements IDisposable

    ''' <summary>
    ''' Presses Install - Update and answers the messages; the updating dialog is closed once its
    ''' Close button is enabled, without pressing it (that restarts the program).
    ''' </summary>
    Private Shared Function InstallUpdate(tools As tools) As List(Of String)
        ' Every window except dialog_upd is answered at once, but dialog_upd is held until its
        ' OK_Button is enabled, which shows the job has finished; setting its DialogResult closes
        ' it without a click.
        Dim ready As Func(Of Form, Boolean) = Function(window) Not TypeOf window Is dialog_upd OrElse CType(window, dialog_upd).OK_Button.Enabled
        Using answerer As New ModalAnswerer(DialogResult.Yes, ready)
            ' The click runs the update on this thread, and each modal shown from it runs its own
            ' message loop, so the answerer's timer ticks inside that loop.
            tools.Button1.PerformClick()
            ' Said lists the windows in the order they were answered, so First() is the first
            ' message box or dialog.
            Return answerer.Said
        End Using
    End Function

    <Fact>
    Public Sub CheckedToolIsDownloadedInstalledAndRecorded()
        Dim tools As tools = UpdaterFixture.StartedTools()
        Dim folder As String = Directory.CreateDirectory(Path.Combine(UpdaterFixture.Scratch, "install")).FullName
        ' Both tools get the same folder, so the test can show that DePac was not installed even
        ' though its path was set.
        registry.AddParameter(settings.AppKeyPath, "DeKeyPath", folder)
        registry.AddParameter(settings.AppKeyPath, "DePacPath", folder)
        tools.UncheckAllToolStripMenuItem.PerformClick()
        tools.cb_dekey.Checked = True

        ' The first answered window must report success.
        Assert.EndsWith(": Job done without error.", InstallUpdate(tools).First())

        Assert.True(File.Exists(Path.Combine(UpdaterFixture.Depot, "DeKey_setup.exe")))
        Assert.True(File.Exists(Path.Combine(folder, "DeKey.exe")))
        Assert.Equal("1.0.0.0", registry.readParameter(settings.AppKeyPath, "DeKeyVersion", ""))
        Assert.Equal("true", registry.readParameter(settings.AppKeyPath, "DeKeyisInstalled", ""))
        ' The depot version stored is the manifest's version string from the fixture's tool list,
        ' not the file version checked above.
        Assert.Equal("0-5-1-2-0", registry.readParameter(settings.AppKeyPath, "DeKeyDepotVersion", ""))
        Assert.False(File.Exists(Path.Combine(folder, "DePac.exe")))
        Assert.Equal("", registry.readParameter(settings.AppKeyPath, "DePacVersion", ""))
        tools.Close()
    End Sub

    <Fact>
    Public Sub InstallerThatDiffersFromTheManifestIsNotRun()
        Dim tools As tools = UpdaterFixture.StartedTools()
        Dim folder As String = Directory.CreateDirectory(Path.Combine(UpdaterFixture.Scratch, "tampered")).FullName
        registry.AddParameter(settings.AppKeyPath, "DePacPath", folder)
        ' The depot folder is created first because it may not exist before the first download.
        Dim tampered As String = Path.Combine(Directory.CreateDirectory(UpdaterFixture.Depot).FullName, "DePac_setup.exe")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "installer.exe"), tampered, True)
        ' The appended bytes change both the size and the sha1, so the file no longer matches the
        ' manifest.
        File.AppendAllText(tampered, "tampered")
        tools.UncheckAllToolStripMenuItem.PerformClick()
        tools.cb_depac.Checked = True
        Try
            Assert.Contains("DePac: Install failed.", InstallUpdate(tools))
            Assert.False(File.Exists(Path.Combine(folder, "DePac.exe")))
            ' The mismatched installer must be deleted from the depot as well as not run.
            Assert.False(File.Exists(tampered))
        Finally
            ' The program restarts after an update; here the next update must start with no errors.
            CType(GetType(updateTools).GetField("_errorList", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), List(Of String)).Clear()
            tools.Close()
        End Try
    End Sub

    <Fact>
    Public Sub InstallerNameLeavingTheDepotIsRefused()
        Dim tools As tools = UpdaterFixture.StartedTools()
        ' This rewrites the local manifest so that DePac's installer name climbs out of the depot
        ' folder with "..\".
        File.WriteAllText(checkVersion.local_depotFile,
            "<depot access=""public""><tool name=""DePac"" version=""0-5-1-2-0"" installer=""..\x.exe"" type=""exe"" date="""" url="""" size=""1"" sha1=""0""/></depot>")
        tools.UncheckAllToolStripMenuItem.PerformClick()
        tools.cb_depac.Checked = True

        InstallUpdate(tools)

        Dim trace As String = Global.communty_updater.My.Forms.dialog_upd.stdout.Text
        ' The trace is read with carriage returns removed, so the two-line match holds whatever
        ' line endings were written.
        Assert.Contains("DePac->getShortLink()" & vbLf & "result: NONE", trace.Replace(vbCr, ""))
        Assert.DoesNotContain("DePac->install->run()", trace)
        Assert.False(File.Exists(Path.Combine(UpdaterFixture.Depot, "..", "x.exe")))
        tools.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        UpdaterFixture.ForgetDialogs()
    End Sub
End Class
