' Downloads a file with up to three attempts and hashes files with SHA-1, logging each step
' through the log4net logger named download. Success is judged only by whether the destination
' file exists after the attempt.
Imports log4net

Public Class downloadMgr
    Dim Shared downloadLog As String = settings.logFolder & "\downloads.log"
    Public Shared loggerDL As ILog

    ''' <summary>
    ''' Returns True on the first attempt that leaves the destination file and False after three
    ''' misses; since an existing file counts, callers delete any old copy first, as
    ''' checkVersion.local does.
    ''' </summary>
    Public Shared Function getFile(source As String, destination As String, Optional showUI As Boolean = False) As Boolean
        Dim returnValue As Boolean = False
        writeLog("New download " & Date.Now.ToShortDateString & " " & Date.Now.ToShortTimeString)
        writeLog("Source: " & source)
        writeLog("destination: " & destination)
        For attempt As Integer = 1 To 3
            writeLog("Attempt " & attempt)
            If download(source, destination, showUI) Then
                writeLog("Success ")
                returnValue = True
                Exit For
            End If
        Next
        Return returnValue
    End Function

    Public Shared Function download(source As String, destination As String, Optional ui As Boolean = False) As Boolean
        Dim result As Boolean = False
        Try
            ' Overwrites the destination and times out after netmaxTimeout ms. A bad address and a
            ' failed transfer (server unreachable, timeout) are logged here and leave no file.
            My.Computer.Network.DownloadFile(source, destination, "", "", ui, settings.netmaxTimeout, True, FileIO.UICancelOption.DoNothing)
        Catch ex As ArgumentException
            ' Exceptions other than these two propagate out of getFile without further attempts.
            writeLog(ex.ParamName)
            If ex.InnerException IsNot Nothing Then
                writeLog(ex.InnerException.Message)
            End If
            writeLog(ex.Message)
        Catch ex As Net.WebException
            writeLog(ex.Message)
        End Try
        If My.Computer.FileSystem.FileExists(destination) Then
            result = True
        End If
        Return result
    End Function

    ''' <summary>
    ''' The file's sha1 in hexadecimal, as the manifest gives it.
    ''' </summary>
    Public Shared Function sha1Of(file As String) As String
        ' BitConverter writes uppercase pairs such as AB-CD; removing the dashes leaves 40
        ' uppercase hex digits for the 20-byte digest.
        Using hash As Security.Cryptography.SHA1 = Security.Cryptography.SHA1.Create(), stream As IO.FileStream = IO.File.OpenRead(file)
            Return BitConverter.ToString(hash.ComputeHash(stream)).Replace("-", "")
        End Using
    End Function

    Public Shared Sub writeLog(p1 As String)
        ' The logger is looked up on each call and stored in the shared field.
        loggerDL = LogManager.GetLogger("download")
        loggerDL.Info(p1)
    End Sub
End Class
