''' <summary>
''' Shows update progress in fixed steps, with OK disabled until the update finishes. A counter
''' advanced by the timer sets the title on the first tick and calls updateTools.init on the second,
''' so init runs only once. When bUpdateDone raises VariableChanged, the dialog shows success and
''' enables OK, which restarts the application and ends this process.
''' </summary>
Public Class dialog_upd
    Dim tick As Integer = 0

    Private Sub dialog_upd_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Me.title.Text = "Preparing for update"
    End Sub

    Private Sub dialog_upd_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Me.OK_Button.Enabled = False

    End Sub

    Private Sub UpdateDone() Handles bUpdateDone.VariableChanged
        Me.title.Text = "Update done"
        Me.l_state.Image = My.Resources.taskSucceeded_ca
        Me.OK_Button.Enabled = True
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Application.Restart()
        ' Under Mono, Exit inside ShowDialog ends only the dialog's loop: end this process here.
        End
    End Sub

    Private Sub Timer_start_Tick(sender As Object, e As System.EventArgs) Handles Timer_start.Tick

        tick += 1

        If (tick = 1) Then
            Me.title.Text = "Updating..."


        End If

        If (tick = 2) Then
            updateTools.init()
        End If

    End Sub
End Class
