' Stand-in for the tools' depot server, which can't be had here: a small HTTP server on 127.0.0.1
' that serves, under the updater's url setting, the manifest at {url}xml and each installer at
' {url}{installer}. The tools come from a plain text file (name, version and type a line, see
' tools.txt); every installer is the installer stand-in served under "<tool>_setup.exe", so the
' manifest's size and sha1 are computed from that file.
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text
Imports System.Xml

Public Class depotServer
    Private ReadOnly listener As New HttpListener
    Private ReadOnly toolList As String
    Private ReadOnly installer As String

    ''' <summary>
    ''' url ends with "/", such as "http://127.0.0.1:8047/app/tools/community/".
    ''' </summary>
    Public Sub New(url As String, toolList As String, installer As String)
        listener.Prefixes.Add(url)
        Me.toolList = toolList
        Me.installer = installer
    End Sub

    ''' <summary>
    ''' depot.exe url [tool list]: serves until the process is ended.
    ''' </summary>
    Public Shared Sub Main(args As String())
        Dim here As String = AppDomain.CurrentDomain.BaseDirectory
        Dim list As String = If(args.Length > 1, args(1), Path.Combine(here, "tools.txt"))
        Dim server As New depotServer(args(0), list, Path.Combine(here, "installer.exe"))
        server.Start()
        Console.WriteLine("Depot stand-in serving " & args(0) & " from " & list)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Public Sub Start()
        listener.Start()
        Dim serving As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        serving.Start()
    End Sub

    Public Sub [Stop]()
        listener.Close()
    End Sub

    Private Sub Serve()
        While listener.IsListening
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch ex As HttpListenerException
                Return
            Catch ex As ObjectDisposedException
                Return
            End Try
            Dim body As Byte() = Answer(Uri.UnescapeDataString(context.Request.Url.Segments.Last()))
            If body Is Nothing Then
                context.Response.StatusCode = 404
            Else
                context.Response.ContentLength64 = body.Length
                context.Response.OutputStream.Write(body, 0, body.Length)
            End If
            context.Response.Close()
        End While
    End Sub

    ''' <summary>
    ''' The manifest for "xml", the installer for a name that the manifest lists, else Nothing.
    ''' </summary>
    Public Function Answer(name As String) As Byte()
        If name = "xml" Then Return Manifest()
        If Tools().Any(Function(tool) tool(0) & "_setup.exe" = name) Then Return File.ReadAllBytes(installer)
        Return Nothing
    End Function

    ''' <summary>
    ''' One element per tool, its attributes in the order the updater reads them: name, version,
    ''' installer, type, date, url, size, sha1. The root's first attribute is "public".
    ''' </summary>
    Public Function Manifest() As Byte()
        Dim data As Byte() = File.ReadAllBytes(installer)
        Dim digest As String
        Using hash As SHA1 = SHA1.Create()
            digest = BitConverter.ToString(hash.ComputeHash(data)).Replace("-", "").ToLower()
        End Using
        Dim day As String = File.GetLastWriteTimeUtc(installer).ToString("yyyy-MM-dd")
        Dim text As New MemoryStream
        Using writer As XmlWriter = XmlWriter.Create(text, New XmlWriterSettings With {.Indent = True, .Encoding = New UTF8Encoding(False)})
            writer.WriteStartElement("depot")
            writer.WriteAttributeString("access", "public")
            For Each tool As String() In Tools()
                writer.WriteStartElement("tool")
                writer.WriteAttributeString("name", tool(0))
                writer.WriteAttributeString("version", tool(1))
                writer.WriteAttributeString("installer", tool(0) & "_setup.exe")
                writer.WriteAttributeString("type", tool(2))
                writer.WriteAttributeString("date", day)
                writer.WriteAttributeString("url", listener.Prefixes.First() & tool(0) & "_setup.exe")
                writer.WriteAttributeString("size", data.Length.ToString())
                writer.WriteAttributeString("sha1", digest)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
        End Using
        Return text.ToArray()
    End Function

    Private Function Tools() As IEnumerable(Of String())
        Return From line In File.ReadAllLines(toolList)
               Where line.Trim() <> "" AndAlso Not line.StartsWith("#")
               Select line.Split({" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
    End Function
End Class
