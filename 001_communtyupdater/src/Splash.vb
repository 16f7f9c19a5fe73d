''' <summary>
''' Shows startup progress before the main tools window is used, and marks that window's depot menu
''' item with the result. Load runs first: it walks through five numbered status steps and sets the
''' depot item to a downloading state. Shown then initialises settings, reads the local version and
''' pings the server named in the registry. It sets the depot item to success or failure from that
''' ping, fills the bar and closes the splash.
''' </summary>
Public NotInheritable Class Splash

    ''' <summary>
    ''' Both handlers share this counter, so Load numbers its steps 1–5 and Shown continues with 6
    ''' and 7.
    ''' </summary>
    Private launchStep As Integer = 0

    Private Sub Splash_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        ' This must run before settings.serverKeyPath is read for the ping below.
        settings.init()

        launchStep += 1
        status.Text = launchStep.ToString & ": Read manifest"

        ProgressBar1.PerformStep()

        checkVersion.local()

        launchStep += 1
        status.Text = launchStep.ToString & ": finish loading..."

        ProgressBar1.PerformStep()

        ' Ping runs on the UI thread, so the splash stays frozen until the server answers or times
        ' out. An empty or unresolvable server name throws, and counts as no answer.
        Dim ping As Boolean = False
        Try
            ping = My.Computer.Network.Ping(registry_x86.registry.readParameter(settings.serverKeyPath, "server", ""))
        Catch ex As Exception
        End Try

        ' Success here means only that the server answered the ping.
        If ping Then
            tools.DepotToolStripMenuItem.Image = My.Resources.taskSucceeded_ca
            tools.DepotToolStripMenuItem.Text = "Manifest updated"
        Else
            tools.DepotToolStripMenuItem.Image = My.Resources.taskFailed_ca
            tools.DepotToolStripMenuItem.Text = "Failure"
        End If
        ' Value is set directly rather than stepped, so the bar shows full whatever the step size.
        ProgressBar1.Value = 100

        Close()
    End Sub

    Private Sub Splash_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        launchStep += 1
        status.Text = launchStep.ToString & ": Loading " & My.Application.Info.ProductName
        ProgressBar1.PerformStep()

        launchStep += 1
        status.Text = launchStep.ToString & ": Check server depot"
        ProgressBar1.PerformStep()

        launchStep += 1
        status.Text = launchStep.ToString & ": Download manifest"
        ProgressBar1.PerformStep()
        tools.DepotToolStripMenuItem.Text = "Downloading manifest"
        tools.DepotToolStripMenuItem.Image = My.Resources.taskAssigned_ca
        ' The right padding equals the vertical scrollbar's width, leaving room for a scrollbar
        ' beside the panel's contents.
        tools.TableLayoutPanel4.Padding = New Padding(0, 0, SystemInformation.VerticalScrollBarWidth, 0)

        launchStep += 1
        status.Text = launchStep.ToString & ": Check parameters"
        ProgressBar1.PerformStep()

        launchStep += 1
        status.Text = launchStep.ToString & ": Load parameters"
        ProgressBar1.PerformStep()
    End Sub

End Class
