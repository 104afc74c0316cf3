Imports System.Drawing.Drawing2D
''' <summary>
''' A rounded progress bar: Value (0 to 100) filled in Color over BackgroundColor, with a
''' HighlightColor shine on top and, while Animate is on, a GlowColor band sweeping the filled part.
''' </summary>
Public Class MBProgressBar
    Inherits Control

    Private _value As Integer
    Private _glowPosition As Integer
    Private WithEvents _glowTimer As New Timer With {.Interval = 40}

    Public Property BackgroundColor As Color = Color.FromArgb(201, 201, 201)
    Public Property Color As Color = Color.FromArgb(0, 192, 0)
    Public Property GlowColor As Color = Color.FromArgb(150, 255, 255, 255)
    Public Property HighlightColor As Color = Color.White

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
    End Sub

    Public Property Value As Integer
        Get
            Return _value
        End Get
        Set(value As Integer)
            _value = Math.Max(0, Math.Min(100, value))
            Invalidate()
        End Set
    End Property

    Public Property Animate As Boolean
        Get
            Return _glowTimer.Enabled
        End Get
        Set(value As Boolean)
            _glowTimer.Enabled = value
        End Set
    End Property

    Private Sub _glowTimer_Tick(sender As Object, e As EventArgs) Handles _glowTimer.Tick
        _glowPosition = (_glowPosition + 4) Mod Math.Max(1, Width + 60)
        If _value > 0 Then Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        Dim whole As New RectangleF(0, 0, Width - 1, Height - 1)
        Dim filled As New RectangleF(0, 0, (Width - 1) * _value / 100.0F, Height - 1)
        Using back As GraphicsPath = MBPanel.RoundedRectangle(whole, Height / 3.0F), b As New SolidBrush(BackgroundColor)
            e.Graphics.FillPath(b, back)
            If filled.Width > 1 Then
                Using bar As GraphicsPath = MBPanel.RoundedRectangle(filled, Height / 3.0F), f As New SolidBrush(Color)
                    e.Graphics.FillPath(f, bar)
                    e.Graphics.SetClip(bar)
                    If Animate Then
                        Using g As New SolidBrush(GlowColor)
                            e.Graphics.FillRectangle(g, _glowPosition - 60, 0, 60, Height)
                        End Using
                    End If
                    e.Graphics.ResetClip()
                End Using
            End If
            Using shine As New SolidBrush(Color.FromArgb(90, HighlightColor))
                e.Graphics.FillRectangle(shine, 1, 1, Width - 2, Height \ 2 - 1)
            End Using
        End Using
    End Sub
End Class
