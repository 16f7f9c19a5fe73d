''' <summary>
''' Populate the depot
''' </summary>
Public Class dialog_populate
    Public WithEvents bPopulateDone As New boolChangeEvent

    Private Sub dialog_populate_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        title.Text = "Preparing for update"
    End Sub

    Private Sub dialog_populate_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' OK stays disabled until populated reports success, so the dialog cannot be dismissed
        ' mid-populate.
        OK_Button.Enabled = False
    End Sub

    Private tick As Integer = 0
    ''' <summary>
    ''' Ticks are counted and never reset, so populate runs only on the second tick, once per
    ''' dialog; later ticks do nothing.
    ''' </summary>
    Private Sub Timer_start_Tick(sender As Object, e As EventArgs) Handles Timer_start.Tick
        tick = tick + 1
        If (tick = 1) Then
            title.Text = "Populating..."
        ElseIf (tick = 2) Then
            local_depot.populate()
        End If
    End Sub

    ''' <summary>
    ''' Only a change to True acts; a change to False is ignored.
    ''' </summary>
    Private Sub populated() Handles bPopulateDone.VariableChanged
        If (bPopulateDone.Variable = True) Then
            title.Text = "Depot populated"
            l_state.Image = My.Resources.taskSucceeded_ca
            OK_Button.Enabled = True
            ' Resetting to False lets a later True register as a change again.
            bPopulateDone.Variable = False
        End If
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Close()
    End Sub
End Class
