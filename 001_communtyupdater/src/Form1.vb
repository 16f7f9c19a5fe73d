' Main window of the updater. On load it locks the layout panel, shows the app version and runs
' settings.init and checkVersion.local, unlocking the panel only afterwards. Its controls hand off
' to updateTools, local_depot and the tools dialog. The depot path is re-read from the registry
' under settings.CConfigPath on every action.
Imports registry_x86

Public Class Form1

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' The statements run left to right, so if settings.init or checkVersion.local throws, the
        ' panel stays disabled.
        TableLayoutPanel1.Enabled = False : Label15.Text = String.Format("Version {0}", My.Application.Info.Version.ToString()) : settings.init() : checkVersion.local() : TableLayoutPanel1.Enabled = True
    End Sub
    Private Sub ok_Click(sender As Object, e As EventArgs) Handles ok.Click
        updateTools.init()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        If (MsgBox("This will download the entire depot from the server to your local depot. Do you want to proceed?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then
            local_depot.populate()
        End If
    End Sub
    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        If (MsgBox("Do you want to delete your local depot?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then


            If (My.Computer.FileSystem.DirectoryExists(registry.readParameter(settings.CConfigPath, "depot", ""))) Then
                Dim aFiles As String()
                ' Get array of all file names. 
                ' Subfolders count too, so a depot holding files only in subfolders is deleted.
                aFiles = System.IO.Directory.GetFiles(registry.readParameter(settings.CConfigPath, "depot", ""), "*", System.IO.SearchOption.AllDirectories)
                ' A depot holding only empty folders is left untouched.
                If (aFiles.Length > 0) Then
                    My.Computer.FileSystem.DeleteDirectory(registry.readParameter(settings.CConfigPath, "depot", ""), FileIO.DeleteDirectoryOption.DeleteAllContents)
                    ' The folder is recreated empty so the depot still exists, which keeps
                    ' LinkLabel3's existence check passing.
                    My.Computer.FileSystem.CreateDirectory(registry.readParameter(settings.CConfigPath, "depot", ""))
                End If
            End If

        End If
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        If (My.Computer.FileSystem.DirectoryExists(registry.readParameter(settings.CConfigPath, "depot", ""))) Then
            ' The quotes keep a path with spaces as one argument to explorer.
            Process.Start("explorer.exe", """" & registry.readParameter(settings.CConfigPath, "depot", "") & """")
        Else
            MsgBox("No local depot", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub Label12_Click(sender As Object, e As EventArgs) Handles Label12.Click
        ' Modal, so this form waits until the dialog closes.
        tools.ShowDialog()
    End Sub
End Class
