' Stand-in for the CNPOPSOFT.Controls.VistaClock control library, which no package registry here
' serves: an analogue clock face that shows the current time and ticks every second. It also
' takes a data value, since the main window hands the editor text to every control of its tool
' panel.
Imports System.Drawing.Drawing2D

Namespace CNPOPSOFT.Controls
    Public Class VistaClock
        Inherits Control

        Public Enum VistaClockStyle
            normal
            invertRed
        End Enum

        Private WithEvents _timer As New Timer With {.Interval = 1000, .Enabled = True}

        Public Property Style As VistaClockStyle
        Public Property ShowSecond As Boolean = True
        Public Property SecondSpring As Boolean
        Public Property data As Object

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        Private Sub _timer_Tick(sender As Object, e As EventArgs) Handles _timer.Tick
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim now As DateTime = DateTime.Now
            Dim size As Single = Math.Min(Width, Height) - 20
            If size <= 0 Then Exit Sub
            Dim cx As Single = Width / 2.0F, cy As Single = Height / 2.0F
            Dim face As Color = If(Style = VistaClockStyle.invertRed, Color.FromArgb(40, 40, 40), Color.White)
            Dim hands As Color = If(Style = VistaClockStyle.invertRed, Color.White, Color.Black)
            Using b As New SolidBrush(face), p As New Pen(hands, 3)
                g.FillEllipse(b, cx - size / 2, cy - size / 2, size, size)
                g.DrawEllipse(p, cx - size / 2, cy - size / 2, size, size)
                For i As Integer = 0 To 11
                    Dim a As Double = i * Math.PI / 6
                    g.DrawLine(p, CSng(cx + Math.Sin(a) * size * 0.42), CSng(cy - Math.Cos(a) * size * 0.42), CSng(cx + Math.Sin(a) * size * 0.48), CSng(cy - Math.Cos(a) * size * 0.48))
                Next
                DrawHand(g, p, cx, cy, (now.Hour Mod 12 + now.Minute / 60.0) / 12.0, size * 0.25F, 6)
                DrawHand(g, p, cx, cy, (now.Minute + now.Second / 60.0) / 60.0, size * 0.38F, 4)
                If ShowSecond Then DrawHand(g, New Pen(Color.Red, 2), cx, cy, now.Second / 60.0, size * 0.44F, 2)
            End Using
            TextRenderer.DrawText(g, now.ToLongTimeString(), Font, New Point(CInt(cx - 30), CInt(cy + size / 5)), hands)
        End Sub

        Private Shared Sub DrawHand(g As Graphics, p As Pen, cx As Single, cy As Single, turn As Double, length As Single, width As Single)
            Using hand As New Pen(p.Color, width)
                g.DrawLine(hand, cx, cy, CSng(cx + Math.Sin(turn * 2 * Math.PI) * length), CSng(cy - Math.Cos(turn * 2 * Math.PI) * length))
            End Using
        End Sub
    End Class
End Namespace
