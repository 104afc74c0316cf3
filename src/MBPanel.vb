Imports System.Drawing.Drawing2D
''' <summary>
''' The translucent panel every tool sits on: GlassColor at Opacity (0 to 255) over what lies
''' behind, with corners of Radius when BorderStylex is Rounded.
''' </summary>
Public Class MBPanel
    Inherits Panel

    Public Enum MBBorderStyle
        None
        Rounded
    End Enum

    Private _borderStyle As MBBorderStyle = MBBorderStyle.Rounded
    Private _glassColor As Color = Color.Black
    Private _opacity As Integer = 25
    Private _radius As Single = 5

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
        BackColor = Color.Transparent
    End Sub

    Public Property BorderStylex As MBBorderStyle
        Get
            Return _borderStyle
        End Get
        Set(value As MBBorderStyle)
            _borderStyle = value
            Invalidate()
        End Set
    End Property

    Public Property GlassColor As Color
        Get
            Return _glassColor
        End Get
        Set(value As Color)
            _glassColor = value
            Invalidate()
        End Set
    End Property

    Public Property Opacity As Integer
        Get
            Return _opacity
        End Get
        Set(value As Integer)
            _opacity = Math.Max(0, Math.Min(255, value))
            Invalidate()
        End Set
    End Property

    Public Property Radius As Single
        Get
            Return _radius
        End Get
        Set(value As Single)
            _radius = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        Using path As GraphicsPath = RoundedRectangle(New RectangleF(0, 0, Width - 1, Height - 1), If(_borderStyle = MBBorderStyle.Rounded, _radius, 0)),
              glass As New SolidBrush(Color.FromArgb(_opacity, _glassColor)), edge As New Pen(Color.FromArgb(Math.Min(255, _opacity * 2), _glassColor))
            e.Graphics.FillPath(glass, path)
            If _borderStyle = MBBorderStyle.Rounded Then e.Graphics.DrawPath(edge, path)
        End Using
    End Sub

    ''' <summary>
    ''' A rectangle with quarter-circle corners of radius r; r = 0 gives square corners.
    ''' </summary>
    Friend Shared Function RoundedRectangle(ByVal r As RectangleF, ByVal radius As Single) As GraphicsPath
        Dim path As New GraphicsPath()
        Dim d As Single = Math.Min(radius * 2, Math.Min(r.Width, r.Height))
        If d <= 0 Then
            path.AddRectangle(r)
            Return path
        End If
        path.AddArc(r.X, r.Y, d, d, 180, 90)
        path.AddArc(r.Right - d, r.Y, d, d, 270, 90)
        path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
        path.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
        path.CloseFigure()
        Return path
    End Function
End Class
