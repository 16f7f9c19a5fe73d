Imports System.Drawing.Drawing2D
Namespace render
''' <summary>
''' A selected item gets a half-transparent horizontal gradient (alpha 150 of 255) ending in gray,
''' plus a black outline; unselected items get nothing painted here.
''' </summary>
Class MainMenuRenderer
    Inherits ToolStripProfessionalRenderer

    Protected Overrides Sub OnRenderMenuItemBackground(e As ToolStripItemRenderEventArgs)
        Dim cr_r As Rectangle = e.Item.ContentRectangle

        If e.Item.Selected Then
            Using b As New LinearGradientBrush(cr_r, Color.FromArgb(150, 112, 128, 144), Color.Gray, LinearGradientMode.Horizontal)
                e.Graphics.FillRectangle(b, e.Item.ContentRectangle)
                e.Graphics.DrawRectangle(Pens.Black, e.Item.ContentRectangle)

            End Using
        End If
    End Sub
End Class
End Namespace
