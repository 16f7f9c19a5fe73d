<CollectionDefinition("updater")>
Public Class UpdaterCollection
    Implements ICollectionFixture(Of UpdaterFixture)
End Class

''' <summary>
''' Starts the depot stand-in on 127.0.0.1 and points the updater's url and server settings at it
''' before any of its classes reads them, as a start of the program does.
''' </summary>
Public Class UpdaterFixture
    Implements IDisposable

    Public ReadOnly Url As String
    Public ReadOnly ToolList As String = Path.Combine(Path.GetTempPath(), "updater-tests-tools.txt")
    Private ReadOnly depotServer As depot.depotServer

    Public Sub New()
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Url = "http://127.0.0.1:" & CType(probe.LocalEndpoint, Net.IPEndPoint).Port & "/tools/"
        probe.Stop()
        File.WriteAllLines(ToolList, {"# test depot", "DeKey 0-5-1-2-0 exe", "DePac 0-5-1-2-0 exe", "deogg 0-5-1-2-0 dll"})
        depotServer = New depot.depotServer(Url, ToolList, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "installer.exe"))
        depotServer.Start()
        Global.communty_updater.My.MySettings.Default("url") = Url
        Global.communty_updater.My.MySettings.Default("server") = "127.0.0.1"
        settings.init()
    End Sub

    Public Shared ReadOnly Property Depot As String
        Get
            Return registry.readParameter(settings.CConfigPath, "depot", "")
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        depotServer.Stop()
    End Sub
End Class

''' <summary>
''' Answers every modal window that opens while it lives (message boxes, dialogs) with the given
''' result, and keeps what each said: its title and, for a message box, its text.
''' </summary>
Public Class ModalAnswerer
    Implements IDisposable

    Public ReadOnly Said As New List(Of String)
    Private ReadOnly answer As DialogResult
    Private WithEvents ticker As New Timer With {.Interval = 50}

    Public Sub New(Optional answer As DialogResult = DialogResult.Yes)
        Me.answer = answer
        ticker.Start()
    End Sub

    Private Sub Answer_Tick(sender As Object, e As EventArgs) Handles ticker.Tick
        For Each window As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If window.Modal AndAlso window.Visible Then
                Dim text As Reflection.FieldInfo = window.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Said.Add(window.Text & If(text Is Nothing, "", ": " & CStr(text.GetValue(window))))
                window.DialogResult = answer
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ticker.Dispose()
    End Sub
End Class
