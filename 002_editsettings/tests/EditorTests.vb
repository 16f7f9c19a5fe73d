''' <summary>
''' Tests the settings editor Form1 against the registry and a Default.tmPreferences file under a
''' unique temp folder. The constructor runs before each test: it creates the options folder and
''' points the root "path" value at that folder, so every test starts from the same game folder even
''' after one rewrites it. Loading the form fills the profile boxes from the "profile" values and
''' writes a group's defaults when its Basics flag is empty. Saving writes the profile and a time
''' stamp, rewrites the keyed strings of the preferences file, deletes its .cache file and disposes
''' the form.
''' </summary>
Public Class EditorTests
    Private Shared ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "editor-tests-" & Guid.NewGuid().ToString("N"))
    Private Shared ReadOnly options As String = Path.Combine(folder, "Data", "Packages", "Poseidon", "options")

    Public Sub New()
        Directory.CreateDirectory(options)
        ' An empty key path names the Poseidon Tools key itself, because keyName trims the
        ' trailing backslash from the joined path.
        registry.AddParameter("", "path", folder)
    End Sub

    <Fact>
    Public Sub LoadFillsTheProfileAndAppliesDefaultsOfEmptyFlags()
        registry.AddParameter("profile", "TM_FULLNAME", "Jane")
        registry.AddParameter("profile", "TM_EMAIL", "jane@example.org")
        registry.AddParameter("profile", "TM_TAG", "JNE")
        registry.AddParameter("profile", "TM_ORGANIZATION_NAME", "Jane's mods")
        ' An empty general flag makes Load write general's defaults and then set the flag to
        ' "true"; a cfg flag that already reads "true" leaves cfg's state empty.
        registry.AddParameter("Basics", "general", "")
        registry.AddParameter("Basics", "cfg", "true")

        ' Show raises Load, which is what fills the text boxes.
        Using editor As New Form1
            editor.Show()
            Assert.Equal("Jane", editor.tb_username.Text)
            Assert.Equal("jane@example.org", editor.tb_contact.Text)
            Assert.Equal("JNE", editor.tb_tag.Text)
            Assert.Equal("Jane's mods", editor.tb_organizationName.Text)
        End Using

        Assert.Equal("<DISABLED>", registry.readParameter("general", "state", ""))
        Assert.Equal("true", registry.readParameter("Basics", "general", ""))
        Assert.Equal("", registry.readParameter("cfg", "state", ""))
        Assert.Equal("", registry.readParameter("sqf", "state", ""))
    End Sub

    <Fact>
    Public Sub SaveWritesTheProfileAndRewritesTheKeyedPreferences()
        Dim preferences As String = Path.Combine(options, "Default.tmPreferences")
        ' Every keyed string starts as "old", and an OTHER key is included that saving must leave
        ' alone.
        File.WriteAllText(preferences,
            "<plist><dict><string>Default</string><array>" &
            "<string name=""ARMA3"">ARMA3</string><string name=""TM_FULLNAME"">old</string>" &
            "<string name=""TM_TAG"">old</string><string name=""TM_EMAIL"">old</string>" &
            "<string name=""TM_ORGANIZATION_NAME"">old</string><string name=""TM_YEAR"">2013</string>" &
            "<string name=""OTHER"">kept</string></array></dict></plist>")
        ' Saving must delete this cache file.
        File.WriteAllText(preferences & ".cache", "cache")

        Dim editor As New Form1
        editor.Show()
        editor.tb_username.Text = "Janet"
        editor.tb_contact.Text = "janet@example.org"
        editor.tb_tag.Text = "JNT"
        editor.tb_organizationName.Text = "Janet's mods"
        ' Clicking save disposes the form, so no Using block is needed.
        editor.btn_save.PerformClick()

        Assert.True(editor.IsDisposed)
        Assert.Equal("Janet", registry.readParameter("profile", "TM_FULLNAME", ""))
        Assert.Equal("janet@example.org", registry.readParameter("profile", "TM_EMAIL", ""))
        Assert.Equal("JNT", registry.readParameter("profile", "TM_TAG", ""))
        Assert.Equal("Janet's mods", registry.readParameter("profile", "TM_ORGANIZATION_NAME", ""))
        Assert.NotEqual("", registry.readParameter("CConfig", "updated_at (profile)", ""))
        ' The recorded path is built with backslashes on top of folder, whatever the platform's
        ' separator is.
        Assert.Equal(folder & "\Data\Packages\Poseidon\options\Default.tmPreferences", registry.readParameter("CConfig", "tmPreferences", ""))

        Dim saved As New Xml.XmlDocument
        saved.Load(preferences)
        Dim text As Func(Of String, String) = Function(key) saved.SelectSingleNode("//string[@name='" & key & "']").InnerText
        ' Saving sets ARMA3 to "MAIN" and TM_YEAR to the current year, not to anything typed in
        ' the form.
        Assert.Equal("MAIN", text("ARMA3"))
        Assert.Equal("Janet", text("TM_FULLNAME"))
        Assert.Equal("JNT", text("TM_TAG"))
        Assert.Equal("janet@example.org", text("TM_EMAIL"))
        Assert.Equal("Janet's mods", text("TM_ORGANIZATION_NAME"))
        Assert.Equal(Now.Year.ToString(), text("TM_YEAR"))
        Assert.Equal("kept", text("OTHER"))
        ' The unnamed first string of the dict is left unchanged.
        Assert.Equal("Default", saved.SelectSingleNode("//dict/string").InnerText)
        Assert.False(File.Exists(preferences & ".cache"))
    End Sub

    <Fact>
    Public Sub SaveWithoutPreferencesWritesTheRegistryAndCloses()
        Dim empty As String = Directory.CreateDirectory(Path.Combine(folder, "empty")).FullName
        ' This folder has no options subfolder, so save must still write the registry and close
        ' without creating a preferences file.
        registry.AddParameter("", "path", empty)
        Dim editor As New Form1
        editor.Show()
        editor.tb_username.Text = "Nobody"
        editor.btn_save.PerformClick()

        Assert.True(editor.IsDisposed)
        Assert.Equal("Nobody", registry.readParameter("profile", "TM_FULLNAME", ""))
        Assert.False(File.Exists(Path.Combine(empty, "Data", "Packages", "Poseidon", "options", "Default.tmPreferences")))
    End Sub
End Class
