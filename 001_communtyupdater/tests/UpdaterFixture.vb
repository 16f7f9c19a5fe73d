<CollectionDefinition("updater")>
Public Class UpdaterCollection
    Implements ICollectionFixture(Of UpdaterFixture)
End Class

''' <summary>
''' Starts the depot stand-in on 127.0.0.1, listing DeKey, DePac and deogg, and points the updater's
''' url and server settings at it before any of its classes reads them, as a start does. An
''' explorer.exe that notes its argument stands first on PATH.
''' </summary>
Public Class UpdaterFixture
    Implements IDisposable

    Public Shared ReadOnly Scratch As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "updater-tests-" & Guid.NewGuid().ToString("N"))).FullName
    Public Shared ReadOnly ExploredNote As String = Path.Combine(Scratch, "explored.txt")
    Private ReadOnly depotServer As depot.depotServer

    Public Sub New()
        Dim url As String = "http://127.0.0.1:" & FreePort() & "/tools/"
        Dim toolList As String = Path.Combine(Scratch, "tools.txt")
        File.WriteAllLines(toolList, {"# test depot", "DeKey 0-5-1-2-0 exe", "DePac 0-5-1-2-0 exe", "deogg 0-5-1-2-0 dll"})
        depotServer = New depot.depotServer(url, toolList, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "installer.exe"))
        depotServer.Start()

        File.WriteAllText(Path.Combine(Scratch, "explorer.exe"), "#!/bin/sh" & vbLf & "echo ""$@"" >> '" & ExploredNote & "'" & vbLf)
        Process.Start("chmod", "+x """ & Path.Combine(Scratch, "explorer.exe") & """").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", Scratch & ":" & Environment.GetEnvironmentVariable("PATH"))

        Global.communty_updater.My.MySettings.Default("url") = url
        Global.communty_updater.My.MySettings.Default("server") = "127.0.0.1"
        settings.init()
    End Sub

    ''' <summary>
    ''' A port on 127.0.0.1 that nothing listens on.
    ''' </summary>
    Public Shared Function FreePort() As Integer
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
    End Function

    Public Shared ReadOnly Property Depot As String
        Get
            Return registry.readParameter(settings.CConfigPath, "depot", "")
        End Get
    End Property

    ''' <summary>
    ''' Starts as Splash does after settings.init: fetches the manifest and fills and shows the
    ''' tools window of this thread.
    ''' </summary>
    Public Shared Function StartedTools() As tools
        checkVersion.local()
        Return Global.communty_updater.My.Forms.tools
    End Function

    ''' <summary>
    ''' The folder given to explorer.exe by the action, once the process has noted it.
    ''' </summary>
    Public Shared Function Explored(action As Action) As String
        File.Delete(ExploredNote)
        action()
        Dim waited As Stopwatch = Stopwatch.StartNew()
        While Not File.Exists(ExploredNote) AndAlso waited.ElapsedMilliseconds < 10000
            Threading.Thread.Sleep(50)
        End While
        Return File.ReadAllText(ExploredNote).Trim()
    End Function

    ''' <summary>
    ''' The updating and populating dialogs start their timers when created, as the program only
    ''' does by showing them: a test that made either ends with this, so that no timer of its
    ''' runs the update or the populate again in a later test.
    ''' </summary>
    Public Shared Sub ForgetDialogs()
        Global.communty_updater.My.Forms.dialog_upd = Nothing
        Global.communty_updater.My.Forms.dialog_populate = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        depotServer.Stop()
    End Sub
End Class

''' <summary>
''' Answers every modal window that opens while it lives (message boxes, dialogs), once ready says
''' so, with the given result, and keeps what each said: its title, then a message box's text or
''' the texts of a dialog's controls.
''' </summary>
Public Class ModalAnswerer
    Implements IDisposable

    Public ReadOnly Said As New List(Of String)
    Private ReadOnly answer As DialogResult
    Private ReadOnly ready As Func(Of Form, Boolean)
    Private WithEvents ticker As New Timer With {.Interval = 50}

    Public Sub New(Optional answer As DialogResult = DialogResult.Yes, Optional ready As Func(Of Form, Boolean) = Nothing)
        Me.answer = answer
        Me.ready = If(ready, Function(window) True)
        ticker.Start()
    End Sub

    Private Sub Answer_Tick(sender As Object, e As EventArgs) Handles ticker.Tick
        For Each window As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If window.Modal AndAlso window.Visible AndAlso ready(window) Then
                Dim text As Reflection.FieldInfo = window.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Dim content As String = If(text Is Nothing, String.Join(" ", window.Controls.Cast(Of Control)().Select(Function(c) c.Text)), CStr(text.GetValue(window)))
                Said.Add(window.Text & ": " & content)
                window.DialogResult = answer
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ticker.Dispose()
    End Sub
End Class
