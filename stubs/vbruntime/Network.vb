' Stand-in for one member of Mono's Microsoft.VisualBasic: Network.DownloadFile with showUI
' throws there, because Mono's progress dialog never builds its controls. Under Mono this runs
' the same download without that dialog; on .NET Framework, and for every other member of
' My.Computer.Network, the runtime's own code runs.
Namespace My
    Partial Friend Class MyComputer
        Private ReadOnly downloadNetwork As New MonoDownloadNetwork

        Public Shadows ReadOnly Property Network As MonoDownloadNetwork
            Get
                Return downloadNetwork
            End Get
        End Property
    End Class

    Friend Class MonoDownloadNetwork
        Inherits Microsoft.VisualBasic.Devices.Network

        Public Overloads Sub DownloadFile(address As String, destinationFileName As String, userName As String, password As String, showUI As Boolean, connectionTimeout As Integer, overwrite As Boolean, onUserCancel As FileIO.UICancelOption)
            Dim onMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
            MyBase.DownloadFile(address, destinationFileName, userName, password, showUI AndAlso Not onMono, connectionTimeout, overwrite, onUserCancel)
        End Sub
    End Class
End Namespace
