' Event handlers for the tools form. They open update dialogs, help pages and the depot listing,
' and they keep each tool checkbox's label in step with its checked state. Before showing the
' update dialog, a download link sets Dialog_update.ToolName to the tool name in lowercase.
' Checking an "Up to date" box relabels it "Force reinstall" in dark red, and unchecking reverses
' that. The context-menu actions loop over getCbList and change Checked only on enabled boxes.
' Each change raises cb_CheckedChanged, so bulk actions relabel boxes as well.
Partial Public Class tools
    Inherits System.Windows.Forms.Form

#Region " Tech updaters download "
    Private Sub l_tech_QueryAddons_Click(sender As Object, e As EventArgs) Handles l_tech_QueryAddons.Click
        ' The name is lowercased before it is assigned, so "QueryAddons" becomes "queryaddons". It
        ' is set before ShowDialog so the value is in place when the modal dialog opens.
        Dialog_update.ToolName = "QueryAddons".ToLower
        Dialog_update.ShowDialog()
    End Sub

    Private Sub l_tech_SetVersion_Click(sender As Object, e As EventArgs) Handles l_tech_SetVersion.Click
        Dialog_update.ToolName = "SetVersion".ToLower
        Dialog_update.ShowDialog()
    End Sub

    Private Sub l_tech_DeWss_Click(sender As Object, e As EventArgs) Handles l_tech_DeWss.Click
        Dialog_update.ToolName = "DeWss".ToLower
        Dialog_update.ShowDialog()
    End Sub

    Private Sub ForumsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ForumsToolStripMenuItem.Click
        ' Given a web address, Process.Start passes it to the shell, which opens it in the default
        ' browser.
        Process.Start("http://forums.bistudio.com/showthread.php?181766-Community-Tools-Updater")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        dialog_upd.ShowDialog()

    End Sub

    Private Sub LocalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LocalToolStripMenuItem.Click
        ' Process.Start hands this path to the shell, which opens depot.xml in the application
        ' folder with whatever program is associated with .xml files.
        Process.Start(My.Application.Info.DirectoryPath + "\depot.xml")
    End Sub

    Private Sub DistantToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DistantToolStripMenuItem.Click
        Process.Start("http://updates.example/app/tools/community/xml")
    End Sub

#End Region

#Region " GUI "

    ''' <summary>
    ''' sender is typed as CheckBox, which works because every event in the Handles list comes from
    ''' a CheckBox.
    ''' </summary>
    Private Sub cb_CheckedChanged(ByVal sender As CheckBox, ByVal e As EventArgs) _
    Handles _
    cb_deogg.CheckedChanged, _
    cb_depbo.CheckedChanged, _
    cb_eliteness.CheckedChanged, _
    cb_indenter.CheckedChanged, _
    cb_pboproject.CheckedChanged, _
    cb_poseidon.CheckedChanged, _
    cb_rapify.CheckedChanged, _
    cb_a3toP.CheckedChanged, _
    cb_convertWrp.CheckedChanged, _
    cb_dekey.CheckedChanged, _
    cb_dep3d.CheckedChanged, _
    cb_depac.CheckedChanged, _
    cb_depew.CheckedChanged, _
    cb_derap.CheckedChanged, _
    cb_dertm.CheckedChanged, _
    cb_detex.CheckedChanged, _
    cb_deWrp.CheckedChanged, _
    cb_dewss.CheckedChanged, _
    cb_extractPBo.CheckedChanged, _
    cb_isRap.CheckedChanged, _
    cb_MakePbo.CheckedChanged, _
    cb_MoveFolder.CheckedChanged, _
    cb_queryAddons.CheckedChanged, _
    cb_setVersion.CheckedChanged
        logger.Debug("cb_CheckedChanged(" & sender.Name & ", " & sender.Text & ")")
        If sender.Checked Then
            ' The label check ignores case. A box labelled "Install" that gets checked keeps its
            ' text and colour.
            If sender.Text.ToLower = "up to date" Then
                sender.Text = "Force reinstall"
                sender.ForeColor = Color.DarkRed
            End If
        End If
        If Not sender.Checked Then
            If sender.Text = "Force reinstall" Then
                sender.Text = "Up to date"
                sender.ForeColor = Color.Green
            End If
        End If

        logger.Debug(sender.Name.ToString + " " + sender.Text + " " + CStr(sender.Checked))
    End Sub

#End Region

#Region " ContextMenu "

    Private Sub ForceReinstallToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ForceReinstallToolStripMenuItem.Click
        ' Setting Checked to True fires cb_CheckedChanged, which turns each matched "up to date"
        ' box into "Force reinstall". A box that is already checked already reads "Force
        ' reinstall", so it is skipped.
        For Each item In getCbList()
            If item.Enabled Then
                If item.Text.ToLower = "up to date" Then
                    item.Checked = True
                End If
            End If
        Next
    End Sub

    Private Sub CheckAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckAllToolStripMenuItem.Click
        For Each item In getCbList()
            If item.Enabled Then
                ' Boxes labelled "Up to date" become "Force reinstall" through the CheckedChanged
                ' handler.
                item.Checked = True
            End If
        Next
    End Sub

    Private Sub UncheckAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UncheckAllToolStripMenuItem.Click
        For Each item In getCbList()
            If item.Enabled Then
                ' Unchecking fires the handler, which changes "Force reinstall" labels back to "Up
                ' to date".
                item.Checked = False
            End If
        Next
    End Sub

    Private Sub InvertSelectionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InvertSelectionToolStripMenuItem.Click
        For Each item In getCbList()
            If item.Enabled Then
                ' A checked "Force reinstall" box becomes an unchecked "Up to date" one, and an
                ' unchecked "Up to date" box becomes a checked "Force reinstall" one.
                item.Checked = Not item.Checked
            End If
        Next
    End Sub

    Private Sub InstallOfUninstalledToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InstallOfUninstalledToolStripMenuItem.Click
        For Each item In getCbList()
            If item.Enabled Then
                ' This matches only boxes whose label is "install", ignoring case.
                If item.Text.ToLower = "install" Then
                    item.Checked = True
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' A new array is built on every call, and its order sets the order the bulk actions visit the
    ''' boxes. A tool checkbox left out of this list is never reached by the context menu.
    ''' </summary>
    Private Function getCbList() As CheckBox()
        ' These are the same 24 boxes, in the same order, as the Handles list of
        ' cb_CheckedChanged.
        Return New CheckBox() {cb_deogg,
                               cb_depbo,
                               cb_eliteness,
                               cb_indenter,
                               cb_pboproject,
                               cb_poseidon,
                               cb_rapify,
                               cb_a3toP,
                               cb_convertWrp,
                               cb_dekey,
                               cb_dep3d,
                               cb_depac,
                               cb_depew,
                               cb_derap,
                               cb_dertm,
                               cb_detex,
                               cb_deWrp,
                               cb_dewss,
                               cb_extractPBo,
                               cb_isRap,
                               cb_MakePbo,
                               cb_MoveFolder,
                               cb_queryAddons,
                               cb_setVersion
                              }
    End Function

    Private Sub PutMeUpToDateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PutMeUpToDateToolStripMenuItem.Click
        For Each item In getCbList()
            If item.Enabled Then
                ' Every enabled box whose label is neither "up to date" nor "force reinstall" gets
                ' checked. For example, "Install" is checked, and boxes already marked for forced
                ' reinstall are left as they are.
                If Not item.Text.ToLower = "up to date" And Not item.Text.ToLower = "force reinstall" Then
                    item.Checked = True
                End If
            End If
        Next
    End Sub

#End Region

End Class
