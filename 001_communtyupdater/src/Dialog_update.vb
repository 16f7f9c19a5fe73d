''' <summary>
''' Shows the details of the tool named by the shared ToolName, read from the local depot XML file.
''' On load, the form calls readXML, which fills the shared fileInfo array from the first matching
''' element. The form then copies that array into the labels, or shows placeholders when the array
''' is empty. ToolName must be set before the form loads, because readXML matches against it.
''' </summary>
Public Class Dialog_update

    ''' <summary>
    ''' Copied once, when the class is first used, so later changes to checkVersion.local_depotFile
    ''' are not picked up here.
    ''' </summary>
    Private Shared local_depotFile As String = checkVersion.local_depotFile
    Public Shared ToolName As String = "NONE"
    Private Shared fileInfo As Array

#Region "Methods"
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

    Private Sub OK_Button_Click_1(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub


    Private Sub Dialog_update_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        l_name.Text = ToolName

        readXML()

        ' Empty when the depot file is missing or no element matched ToolName.
        If fileInfo.Length < 1 Then
            l_version.Text = "<!defined>"
            l_installer.Text = "<!defined>"
            l_type.Text = "<!defined>"
            l_fileSize.Text = "<!defined>"
            l_sha1.Text = "<!defined>"

            l_state.Image = My.Resources.taskFailed_ca
            l_stared.Text = "Application is not ready"
        Else
            l_version.Text = fileInfo(0)
            l_installer.Text = fileInfo(1)
            l_type.Text = fileInfo(2)
            ' Digits are grouped, so "1048576" becomes "1,048,576 bytes" under a comma-grouping
            ' culture.
            l_fileSize.Text = FormatNumber(fileInfo(3), 0, TriState.True) & " bytes"
            l_sha1.Text = fileInfo(4)

            l_state.Image = My.Resources.taskSucceeded_ca
            l_stared.Text = "Application is ready"
        End If
    End Sub

    Public Shared Sub readXML()
        ' A failed manifest download leaves no depot file: no tool matches then.
        If Not My.Computer.FileSystem.FileExists(local_depotFile) Then fileInfo = {} : Exit Sub

        Using reader As System.Xml.XmlReader = New System.Xml.XmlTextReader(local_depotFile)
            ' With no resolver, the reader fetches no external DTDs or entities.
            DirectCast(reader, System.Xml.XmlTextReader).XmlResolver = Nothing

            Do While (reader.Read())
                Select Case reader.NodeType

                    Case System.Xml.XmlNodeType.Element

                        If reader.HasAttributes Then
                            ' Only the first attribute is compared, ignoring case, and the first
                            ' matching element wins. A match needs at least eight attributes, or
                            ' GetAttribute throws.
                            If reader.GetAttribute(0).ToLower = ToolName.ToLower Then
                                ' Attributes are taken in the order 1, 2, 3, 6, 7, 5 to fit the
                                ' label indexes used in Load.
                                fileInfo = {reader.GetAttribute(1), reader.GetAttribute(2), reader.GetAttribute(3), reader.GetAttribute(6), reader.GetAttribute(7), reader.GetAttribute(5)}
                                Exit Sub

                            End If

                        End If

                End Select


            Loop
        End Using
        fileInfo = {}
    End Sub


    Private Sub Panel1_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
