Namespace Renderers
    ''' <summary>
    ''' The renderer Frmmain gives its tool strips: a white-to-silver background with rounded
    ''' light-blue highlights behind hot, pressed and checked buttons.
    ''' </summary>
    Public Class WindowsVistaRenderer
        Inherits ToolStripProfessionalRenderer

        Protected Overrides Sub OnRenderToolStripBackground(e As ToolStripRenderEventArgs)
            Using b As New Drawing2D.LinearGradientBrush(e.AffectedBounds, Color.White, Color.Gainsboro, Drawing2D.LinearGradientMode.Vertical)
                e.Graphics.FillRectangle(b, e.AffectedBounds)
            End Using
        End Sub

        Protected Overrides Sub OnRenderButtonBackground(e As ToolStripItemRenderEventArgs)
            Dim button As ToolStripButton = TryCast(e.Item, ToolStripButton)
            Dim isChecked As Boolean = button IsNot Nothing AndAlso button.Checked
            If Not (e.Item.Selected OrElse e.Item.Pressed OrElse isChecked) Then Exit Sub
            Dim r As New RectangleF(1, 1, e.Item.Width - 3, e.Item.Height - 3)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Using path As Drawing2D.GraphicsPath = MBPanel.RoundedRectangle(r, 3),
                  b As New SolidBrush(If(e.Item.Pressed OrElse isChecked, Color.FromArgb(160, 200, 240), Color.FromArgb(220, 236, 252))),
                  p As New Pen(Color.FromArgb(60, 127, 177))
                e.Graphics.FillPath(b, path)
                e.Graphics.DrawPath(p, path)
            End Using
        End Sub
    End Class
End Namespace
