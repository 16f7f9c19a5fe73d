' Fills a settings form with profile values read from the registry and, on the first load, applies
' default settings for each category. On save it writes the profile back to the registry and logs
' the time and the preferences path. It then rewrites the matching string values in the
' preferences XML file, deletes that file's ".cache" companion and closes the form.
Imports registry_x86
Imports registry_x86.registry
Public Class Form1
    ''' <summary>
    ''' Read once, when the form is constructed, so a later change to the stored path is not seen
    ''' until a new form is created.
    ''' </summary>
    Dim PoseidonPath As String = readParameter("", "path", "")
    ''' <summary>
    ''' If the stored path is empty, this becomes a rooted path with no drive ("\Data\...").
    ''' </summary>
    Dim file As String = PoseidonPath & "\Data\Packages\Poseidon\options\Default.tmPreferences"

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tb_username.Text = readParameter("profile", "TM_FULLNAME", "")
        tb_contact.Text = readParameter("profile", "TM_EMAIL", "")
        tb_tag.Text = readParameter("profile", "TM_TAG", "")
        tb_organizationName.Text = readParameter("profile", "TM_ORGANIZATION_NAME", "")
        ' Each block below runs its defaults routine and then records "true" under "Basics", but
        ' only when the read returns an empty string; any other stored value skips it.
        If readParameter("Basics", "general", "false") = "" Then
            Call edit_settings.default_settings.general()
            Call registry.AddParameter("Basics", "general", "true")
        End If
        If readParameter("Basics", "sqf", "false") = "" Then
            Call edit_settings.default_settings.sqf()
            Call registry.AddParameter("Basics", "sqf", "true")
        End If
        If readParameter("Basics", "cfg", "false") = "" Then
            Call edit_settings.default_settings.cfg()
            Call registry.AddParameter("Basics", "cfg", "true")
        End If
        If readParameter("Basics", "rpt", "false") = "" Then
            Call edit_settings.default_settings.rpt()
            Call registry.AddParameter("Basics", "rpt", "true")
        End If
        If readParameter("Basics", "widget", "false") = "" Then
            Call edit_settings.default_settings.widget()
            Call registry.AddParameter("Basics", "widget", "true")
        End If
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        registry.AddParameter("profile", "TM_FULLNAME", Me.tb_username.Text)
        registry.AddParameter("profile", "TM_EMAIL", Me.tb_contact.Text)
        registry.AddParameter("profile", "TM_TAG", Me.tb_tag.Text)
        registry.AddParameter("profile", "TM_ORGANIZATION_NAME", Me.tb_organizationName.Text)
        'create log that profile is updated!
        registry.AddParameter("CConfig", "updated_at (profile)", Now.ToString())
        ' The path is logged even when the file does not exist.
        registry.AddParameter("CConfig", "tmPreferences", file)
        If My.Computer.FileSystem.FileExists(file) = True Then
            Dim pref As New System.Xml.XmlDocument
            pref.Load(file)

            ' "//string" selects every string element at any depth.
            Dim Nodes As Xml.XmlNodeList = pref.DocumentElement.SelectNodes("//string")
            For Each Node As Xml.XmlNode In Nodes
                If Node.Attributes.Count > 0 Then
                    ' A node is updated when any one of its attribute values equals a key,
                    ' whatever that attribute's name.
                    For Each att As Xml.XmlAttribute In Node.Attributes
                        Select Case att.Value
                            Case "ARMA3"
                                Node.InnerText = "MAIN"
                            Case "TM_FULLNAME"
                                Node.InnerText = Me.tb_username.Text
                            Case "TM_TAG"
                                Node.InnerText = Me.tb_tag.Text
                            Case "TM_EMAIL"
                                Node.InnerText = Me.tb_contact.Text
                            Case "TM_ORGANIZATION_NAME"
                                Node.InnerText = Me.tb_organizationName.Text
                            Case "TM_YEAR"
                                Node.InnerText = Now.Year.ToString()
                        End Select
                    Next
                End If

            Next
            ' Saving happens only when the file existed and was loaded.
            pref.Save(file)

        End If
        ' The cache file is deleted whether or not the preferences file was found.
        If My.Computer.FileSystem.FileExists(file & ".cache") Then
            My.Computer.FileSystem.DeleteFile(file & ".cache")
        End If
        Me.Close()

    End Sub
End Class
