''' <summary>
''' Holds the registry subpaths the updater uses and writes its default configuration into them.
''' install creates the vendor key under the current user, along with its updater, applications,
''' server and config subkeys. It then stores the updater's identity, a folder and file name pair
''' for each tool, the server endpoint settings and the depot locations. The tool pairs are named
''' &lt;tool&gt;Path and &lt;tool&gt;File, which is how checkVersion.getDate looks them up, and the
''' server url and format form the manifest address. The form's load handler calls init. These
''' values have to be in place before checkVersion or local_depot is first used, because their
''' shared fields read the registry only once.
''' </summary>
Public Class settings
    ''' <summary>
    ''' Each path starts with a backslash so it can be appended directly to the vendor key name in
    ''' install; the other three nest under updaterKeyPath.
    ''' </summary>
    Public Shared updaterKeyPath As String = "\Updater"
    Public Shared AppKeyPath As String = updaterKeyPath & "\applications"
    Public Shared serverKeyPath As String = updaterKeyPath & "\server"
    Public Shared CConfigPath As String = updaterKeyPath & "\CCconfig"

    Private Shared bIsInstalled As Boolean = False

    ''' <summary>
    ''' Runs install on every call; nothing here checks whether the keys were written before.
    ''' </summary>
    Public Shared Sub init()
        install()
    End Sub

    Public Shared Sub install()
        Dim rk As Microsoft.Win32.RegistryKey
        ' CreateSubKey opens an existing key instead of failing, and each key is closed at once
        ' because only its existence is needed.
        rk = My.Computer.Registry.CurrentUser.CreateSubKey("Software\bohemia interactive\Poseidon Tools")
        rk.Close()
        rk = My.Computer.Registry.CurrentUser.CreateSubKey("Software\bohemia interactive\Poseidon Tools" & updaterKeyPath)
        rk.Close()
        rk = My.Computer.Registry.CurrentUser.CreateSubKey("Software\bohemia interactive\Poseidon Tools" & AppKeyPath)
        rk.Close()
        rk = My.Computer.Registry.CurrentUser.CreateSubKey("Software\bohemia interactive\Poseidon Tools" & serverKeyPath)
        rk.Close()
        rk = My.Computer.Registry.CurrentUser.CreateSubKey("Software\bohemia interactive\Poseidon Tools" & CConfigPath)
        rk.Close()

        registry_x86.registry.AddParameter(updaterKeyPath, "gui", "communtyUpdater.exe")
        ' The folder of the running executable, so if the program moves, this value changes the
        ' next time install runs.
        registry_x86.registry.AddParameter(updaterKeyPath, "path", My.Application.Info.DirectoryPath)
        ' Only major and minor are kept: Major 1 and Minor 4 are stored as "1.4", and build and
        ' revision are dropped.
        registry_x86.registry.AddParameter(updaterKeyPath, "version", My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor)

        ' Both this value and indenterPath copy the Path value read with an empty subpath.
        registry_x86.registry.AddParameter(AppKeyPath, "poseidonPath", registry_x86.registry.readParameter("", "Path", ""))
        registry_x86.registry.AddParameter(AppKeyPath, "poseidonFile", "install.exe")
        ' Value names must be the fileTable tool key plus Path or File, so depbo gives depboPath
        ' and depboFile. If a pair's prefix differs from the key, getDate reports File not found.
        registry_x86.registry.AddParameter(AppKeyPath, "depboPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "depboFile", "DePbo.dll")
        registry_x86.registry.AddParameter(AppKeyPath, "deoggPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "deoggFile", "deOgg.dll")
        registry_x86.registry.AddParameter(AppKeyPath, "elitenessPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "elitenessFile", "Eliteness.exe")
        registry_x86.registry.AddParameter(AppKeyPath, "pboprojectPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "pboprojectFile", "pboProject.exe")
        registry_x86.registry.AddParameter(AppKeyPath, "raptifyPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "raptifyFile", "Rapify.exe")
        registry_x86.registry.AddParameter(AppKeyPath, "indenterPath", registry_x86.registry.readParameter("", "Path", ""))
        registry_x86.registry.AddParameter(AppKeyPath, "indenterFile", "velroro_indenter.exe")
        ' With an empty path, getDate finds no folder for this entry and reports File not found.
        registry_x86.registry.AddParameter(AppKeyPath, "squintPath", "")
        registry_x86.registry.AddParameter(AppKeyPath, "squintFile", "")
        '' --------- depot
        registry_x86.registry.AddParameter(AppKeyPath, "Arma3PPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "Arma3PFile", "Arma3P.cmd")
        registry_x86.registry.AddParameter(AppKeyPath, "ConvertWrpPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "ConvertWrpFile", "ConvertWrp.exe")
        registry_x86.registry.AddParameter(AppKeyPath, "DeKeyPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "DeKeyFile", "DeKey.exe")
        registry_x86.registry.AddParameter(AppKeyPath, "DeP3dPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "DeP3dFile", "DeP3d.exe")
        registry_x86.registry.AddParameter(AppKeyPath, "DePacPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "DePacFile", "DePac.exe")
        registry_x86.registry.AddParameter(AppKeyPath, "DePewPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "DePewFile", "DePew.exe")
        registry_x86.registry.AddParameter(AppKeyPath, "DeRapPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "DeRapFile", "DeRap.exe")
        registry_x86.registry.AddParameter(AppKeyPath, "DeRtmPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "DeRtmFile", "DeRtm.exe")
        registry_x86.registry.AddParameter(AppKeyPath, "DeTexPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "DeTexFile", "DeTex.exe")
        registry_x86.registry.AddParameter(AppKeyPath, "DeWrpPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "DeWrpFile", "DeWrp.exe")
        registry_x86.registry.AddParameter(AppKeyPath, "DeWssPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "DeWssFile", "DeWss.exe")
        registry_x86.registry.AddParameter(AppKeyPath, "ExtractPboPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "ExtractPboFile", "ExtractPbo.exe")
        registry_x86.registry.AddParameter(AppKeyPath, "IsRapPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "IsRapFile", "IsRap.exe")
        registry_x86.registry.AddParameter(AppKeyPath, "MakePboPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "MakePboFile", "MakePbo.exe")
        registry_x86.registry.AddParameter(AppKeyPath, "MoveFolderPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "MoveFolderFile", "MoveFolder.exe")
        registry_x86.registry.AddParameter(AppKeyPath, "QueryAddonsPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "QueryAddonsFile", "QueryAddons.exe")
        registry_x86.registry.AddParameter(AppKeyPath, "SetVersionPath", "C:\Program Files (x86)\Mikero\DePboTools\bin")
        registry_x86.registry.AddParameter(AppKeyPath, "SetVersionFile", "SetVersion.exe")

        ' The trailing slash matters, because checkVersion appends the format value and
        ' local_depot appends file names directly to this url.
        registry_x86.registry.AddParameter(serverKeyPath, "url", "http://updates.example/app/tools/community/")
        registry_x86.registry.AddParameter(serverKeyPath, "server", "203.0.113.10")
        registry_x86.registry.AddParameter(serverKeyPath, "format", "xml")                                      ' mandatory for the xml string to be appended.
        registry_x86.registry.AddParameter(serverKeyPath, "script", "/depot.php")                             ' script to be executed on the server. 
        registry_x86.registry.AddParameter(serverKeyPath, "json", "?callback=json")
        registry_x86.registry.AddParameter(serverKeyPath, "jsonFileHeader", """tools""")
        registry_x86.registry.AddParameter(serverKeyPath, "jsonMimeType", "application/json")
        registry_x86.registry.AddParameter(serverKeyPath, "jsonMimeTypeCallBack", "text/javascript")
        registry_x86.registry.AddParameter(serverKeyPath, "xml", "?callback=xml")
        registry_x86.registry.AddParameter(serverKeyPath, "xmlFileHeader", "<?xml version=""1.0""?>")
        registry_x86.registry.AddParameter(serverKeyPath, "xmlMimeType", "application/xml")

        ' A UNC path built from this computer's name.
        registry_x86.registry.AddParameter(CConfigPath, "lan_depot", "\\" & My.Computer.Name & "\Arma 3 Tools\depot")
        ' The folder local_depot downloads into, and the one the depot menu items open, clear and
        ' check.
        registry_x86.registry.AddParameter(CConfigPath, "depot", My.Application.Info.DirectoryPath & "\depot")
        ' A Boolean snapshot of network availability at the moment install runs; this code does
        ' not update it afterwards.
        registry_x86.registry.AddParameter(CConfigPath, "netLan", My.Computer.Network.IsAvailable)

    End Sub

End Class
