' Handles the events of a Windows Forms window: a hover image on one button, the About and Exit
' menu items, the local depot commands, opening the log folder, and a set of tool labels that each
' open an update dialog. Two fields are shared between handlers. btnBg carries a button's image
' from MouseHover to MouseLeave. logger is assigned in tools_Load, so the handlers that log depend
' on Load having run first. Every depot handler reads the depot path from the config again with
' readParameter(CConfigPath, "depot", "") rather than caching it.
Imports System.IO
Imports registry_x86.registry
Imports log4net

Partial Public Class tools
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the button's current image in the shared btnBg field so Button1_MouseLeave can put it
    ''' back.
    ''' </summary>
    Private Sub Button1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseHover
        Dim _btn As Button = DirectCast(sender, Button)

        ' The save must happen before the image is replaced, otherwise MouseLeave would restore
        ' the mouse-over image instead of the normal one.
        btnBg = _btn.BackgroundImage

        'set it to to the mouse over image
        _btn.BackgroundImage = My.Resources.btn_over_706x58

    End Sub
    ''' <summary>
    ''' Restores whatever image the last MouseHover saved, so correct results depend on hover firing
    ''' before leave for the same button.
    ''' </summary>
    Private Sub Button1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseLeave
        Dim _btn As Button = DirectCast(sender, Button)

        'restore to normal image
        _btn.BackgroundImage = btnBg

    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' sender.name is a late-bound call that logs the clicked menu item's name, and it needs
        ' logger to have been assigned by tools_Load.
        logger.Debug(sender.name.ToString)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Creates the logger named "user" before anything else, because the menu handlers log through
    ''' this field.
    ''' </summary>
    Private Sub tools_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        logger = LogManager.GetLogger("user")
        logger.Debug(sender.name.ToString)
        ' The panel stays disabled while the renderers are installed and settings.init runs, so
        ' its controls cannot be clicked until initialisation returns. If init throws, the panel
        ' remains disabled.
        TableLayoutPanel1.Enabled = False
        toolStrip_table.Renderer = New render.ContextualMenuRenderer

        MenuStrip1.Renderer = New render.MainMenuRenderer

        settings.init()
        TableLayoutPanel1.Enabled = True

        Me.Text = "Community Tools Updater"
    End Sub


    ''' <summary>
    ''' Deletes one row from a TableLayoutPanel in four steps. It drops that row's style, removes
    ''' that row's controls, moves every control below it up by one, and then shrinks RowCount.
    ''' Example: with 4 rows and rowIndex 1, style 1 and the row-1 controls go, the controls in rows
    ''' 2 and 3 move to rows 1 and 2, and RowCount becomes 3.
    ''' </summary>
    Public Sub RemoveRow(ByRef panel As TableLayoutPanel, ByRef rowIndex As Integer)
        panel.RowStyles.RemoveAt(rowIndex)
        For column As Integer = 0 To panel.ColumnCount - 1
            Dim control As Control = panel.GetControlFromPosition(column, rowIndex)
            panel.Controls.Remove(control)
        Next

        ' The shift starts one row below the removed row and runs only after its controls are
        ' gone, so no moved control lands on a cell that is still occupied.
        For row As Integer = rowIndex + 1 To panel.RowCount - 1
            For column As Integer = 0 To panel.ColumnCount - 1
                Dim control As Control = panel.GetControlFromPosition(column, row)
                ' An empty cell gives Nothing, and there is nothing to move.
                If control IsNot Nothing Then panel.SetRow(control, row - 1)
            Next
        Next

        ' RowCount is reduced last, after everything has moved up, so the freed bottom row
        ' disappears instead of staying empty.
        panel.RowCount -= 1
    End Sub

    Private Sub ExploreLocalDepotToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExploreLocalDepotToolStripMenuItem.Click
        logger.Debug(sender.name.ToString)
        If My.Computer.FileSystem.DirectoryExists(readParameter(CConfigPath, "depot", "")) Then
            ' The path is wrapped in quotes so explorer receives a path containing spaces as one
            ' argument.
            Process.Start("explorer.exe", """" & readParameter(CConfigPath, "depot", "") & """")
        Else
            MsgBox("No local depot", MsgBoxStyle.Exclamation)
        End If
    End Sub
    Private Sub PopulateLocalDepotToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PopulateLocalDepotToolStripMenuItem.Click
        logger.Debug(sender.name.ToString)
        ' The populate dialog only runs after the user answers Yes.
        If MsgBox("This will download the entire depot from the server to your local depot. Do you want to proceed?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            dialog_populate.ShowDialog()
            ' The menu item is disabled once the dialog closes, whatever the dialog's outcome was.
            PopulateLocalDepotToolStripMenuItem.Enabled = False
        End If
    End Sub
    Private Sub ClearLocalDepotToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearLocalDepotToolStripMenuItem.Click
        logger.Debug(sender.name.ToString)
        If MsgBox("Do you want to delete your local depot?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If My.Computer.FileSystem.DirectoryExists(readParameter(CConfigPath, "depot", "")) Then
                Dim files As String()
                ' Files in subfolders count too, so a depot that holds files only in subfolders
                ' is deleted.
                files = Directory.GetFiles(readParameter(CConfigPath, "depot", ""), "*", SearchOption.AllDirectories)
                ' A depot with no files, even one that contains empty subfolders, is left as it
                ' is.
                If files.Length > 0 Then
                    My.Computer.FileSystem.DeleteDirectory(readParameter(CConfigPath, "depot", ""), FileIO.DeleteDirectoryOption.DeleteAllContents)
                    ' The folder is recreated empty right after deletion, so the configured depot
                    ' path still exists for the explore and populate commands.
                    My.Computer.FileSystem.CreateDirectory(readParameter(CConfigPath, "depot", ""))
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Only checks that the manifest file exists. If it does, the handler returns with nothing
    ''' further; if it does not, an error box is shown.
    ''' </summary>
    Private Sub DepotToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DepotToolStripMenuItem.Click
        logger.Debug(sender.name.ToString)
        If My.Computer.FileSystem.FileExists(local_depotFile) Then
            Return
        End If
        MsgBox("Missing manifest, cannot continue", MsgBoxStyle.Critical)
    End Sub

    Private Sub ViewLogToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ViewLogToolStripMenuItem.Click
        ' Opens the Logs folder inside the application directory, with no check that the folder
        ' exists.
        Process.Start("explorer.exe", """" & My.Application.Info.DirectoryPath & "\Logs""")
    End Sub

    Private Sub l_tech_poseidonTools_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_poseidonTools.Click
        ' Each tool handler sets ToolName and then opens Dialog_update modally, so the name must
        ' be set before ShowDialog for the dialog to see it.
        Dialog_update.ToolName = "poseidon".ToLower()
        Dialog_update.ShowDialog()
    End Sub
    Private Sub l_tech_DeOgg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_DeOgg.Click
        Dialog_update.ToolName = "deogg".ToLower()
        Dialog_update.ShowDialog()
    End Sub
    Private Sub l_tech_Eliteness_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_Eliteness.Click
        Dialog_update.ToolName = "eliteness".ToLower()
        Dialog_update.ShowDialog()
    End Sub
    Private Sub l_tech_pboproject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_pboproject.Click
        Dialog_update.ToolName = "pboproject".ToLower()
        Dialog_update.ShowDialog()
    End Sub
    Private Sub l_tech_rapify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_rapify.Click
        Dialog_update.ToolName = "rapify".ToLower()
        Dialog_update.ShowDialog()
    End Sub
    Private Sub l_tech_indenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_indenter.Click
        Dialog_update.ToolName = "indenter".ToLower()
        Dialog_update.ShowDialog()
    End Sub
    Private Sub l_tech_DePbo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_DePbo.Click
        Dialog_update.ToolName = "depbo".ToLower()
        Dialog_update.ShowDialog()
    End Sub
    Private Sub l_tech_A3toP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_A3toP.Click
        ' ToLower turns the mixed-case names into lowercase keys, for example "Arma3P" becomes
        ' "arma3p" and "ConvertWrp" becomes "convertwrp".
        Dialog_update.ToolName = "Arma3P".ToLower()
        Dialog_update.ShowDialog()
    End Sub
    Private Sub l_tech_convertWrp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_convertWrp.Click
        Dialog_update.ToolName = "ConvertWrp".ToLower()
        Dialog_update.ShowDialog()
    End Sub
    Private Sub l_tech_DeKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_DeKey.Click
        Dialog_update.ToolName = "DeKey".ToLower()
        Dialog_update.ShowDialog()
    End Sub
    Private Sub l_tech_deP3d_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_deP3d.Click
        Dialog_update.ToolName = "DeP3d".ToLower()
        Dialog_update.ShowDialog()
    End Sub
    Private Sub l_tech_DePac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_DePac.Click
        Dialog_update.ToolName = "DePac".ToLower()
        Dialog_update.ShowDialog()
    End Sub
    Private Sub l_tech_DePew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_DePew.Click
        Dialog_update.ToolName = "DePew".ToLower()
        Dialog_update.ShowDialog()
    End Sub
    Private Sub l_tech_DeRap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_DeRap.Click
        Dialog_update.ToolName = "DeRap".ToLower()
        Dialog_update.ShowDialog()
    End Sub
    Private Sub l_tech_deRtm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_deRtm.Click
        Dialog_update.ToolName = "DeRtm".ToLower()
        Dialog_update.ShowDialog()
    End Sub
    Private Sub l_tech_DeTex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_DeTex.Click
        Dialog_update.ToolName = "DeTex".ToLower()
        Dialog_update.ShowDialog()
    End Sub
    Private Sub l_tech_DeWrp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_DeWrp.Click
        Dialog_update.ToolName = "DeWrp".ToLower()
        Dialog_update.ShowDialog()
    End Sub
    Private Sub l_tech_ExtractPbo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_ExtractPbo.Click
        Dialog_update.ToolName = "ExtractPbo".ToLower()
        Dialog_update.ShowDialog()
    End Sub
    Private Sub l_tech_isRap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_isRap.Click
        Dialog_update.ToolName = "IsRap".ToLower()
        Dialog_update.ShowDialog()
    End Sub
    Private Sub l_tech_makePBO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_makePBO.Click
        Dialog_update.ToolName = "MakePbo".ToLower()
        Dialog_update.ShowDialog()
    End Sub
    Private Sub l_tech_MoveFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_tech_MoveFolder.Click
        ' The last handler uses the same pattern, so "MoveFolder" reaches the dialog as
        ' "movefolder".
        Dialog_update.ToolName = "MoveFolder".ToLower()
        Dialog_update.ShowDialog()
    End Sub


End Class
