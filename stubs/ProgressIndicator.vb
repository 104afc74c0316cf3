' Stand-in for the ProgressControls.ProgressIndicator control library, which no package registry
' here serves: a ring of circles whose lit circle turns while AutoStart is on, drawn in CircleColor
' with the Percentage written in its middle.
Namespace ProgressControls
    Public Enum RotationType
        CounterClockwise = -1
        Clockwise = 1
    End Enum

    Public Class ProgressIndicator
        Inherits Control

        Private WithEvents _timer As New Timer With {.Interval = 100}
        Private _step As Integer
        Private _percentage As Single
        Private _circleColor As Color = Color.Black

        Public Property Rotation As RotationType = RotationType.Clockwise

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property AutoStart As Boolean
            Get
                Return _timer.Enabled
            End Get
            Set(value As Boolean)
                _timer.Enabled = value
                Invalidate()
            End Set
        End Property

        Public Property Percentage As Single
            Get
                Return _percentage
            End Get
            Set(value As Single)
                _percentage = value
                Invalidate()
            End Set
        End Property

        Public Property CircleColor As Color
            Get
                Return _circleColor
            End Get
            Set(value As Color)
                _circleColor = value
                Invalidate()
            End Set
        End Property

        Private Sub _timer_Tick(sender As Object, e As EventArgs) Handles _timer.Tick
            _step = (_step + If(Rotation = RotationType.CounterClockwise, 7, 1)) Mod 8
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim size As Single = Math.Min(Width, Height)
            Dim dot As Single = size / 6
            Dim radius As Single = (size - dot) / 2
            For i As Integer = 0 To 7
                Dim a As Double = i * Math.PI / 4
                Dim alpha As Integer = If(_timer.Enabled AndAlso i = _step, 255, 70)
                Using b As New SolidBrush(Color.FromArgb(alpha, _circleColor))
                    e.Graphics.FillEllipse(b, CSng(size / 2 + radius * Math.Cos(a) - dot / 2), CSng(size / 2 + radius * Math.Sin(a) - dot / 2), dot, dot)
                End Using
            Next
            If _timer.Enabled Then
                TextRenderer.DrawText(e.Graphics, CInt(_percentage) & "%", Font, New Rectangle(0, 0, CInt(size), CInt(size)), _circleColor,
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End If
        End Sub
    End Class
End Namespace
