Imports System.Drawing.Drawing2D
Namespace render
''' <summary>
''' Only menu item backgrounds change: a selected item gets a vertical gradient from an opaque light
''' color at the top to white.
''' </summary>
Class ContextualMenuRenderer
    Inherits ToolStripProfessionalRenderer
    Protected Overrides Sub OnRenderMenuItemBackground(e As System.Windows.Forms.ToolStripItemRenderEventArgs)
        Dim cr_r As Rectangle = e.Item.ContentRectangle

        ' The base renderer is not called, so this override paints nothing for unselected items.
        If e.Item.Selected Then
            Using b As New System.Drawing.Drawing2D.LinearGradientBrush(cr_r, Color.FromArgb(255, 227, 224, 215), Color.White, System.Drawing.Drawing2D.LinearGradientMode.Vertical)
                e.Graphics.FillRectangle(b, e.Item.ContentRectangle)
            End Using


        End If

    End Sub
End Class
End Namespace
