' Stand-in for the VistaButtonTest.VistaButton control library, which no package registry here
' serves: a rounded button painted in BaseColor (GlowColor while the mouse is over it) with its
' Image and ButtonText, raising the ordinary Click.
Imports System.Drawing.Drawing2D

Namespace VistaButtonTest
    Public Class VistaButton
        Inherits Control

        Private _text As String = ""
        Private _radius As Integer = 8
        Private _base As Color = Color.Black
        Private _glow As Color = Color.FromArgb(141, 189, 255)
        Private _image As Image
        Private _hot As Boolean

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
            BackColor = Color.Transparent
            ForeColor = Color.White
            Cursor = Cursors.Hand
        End Sub

        Public Property ButtonText As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Invalidate()
            End Set
        End Property

        Public Property CornerRadius As Integer
            Get
                Return _radius
            End Get
            Set(value As Integer)
                _radius = value
                Invalidate()
            End Set
        End Property

        Public Property BaseColor As Color
            Get
                Return _base
            End Get
            Set(value As Color)
                _base = value
                Invalidate()
            End Set
        End Property

        Public Property GlowColor As Color
            Get
                Return _glow
            End Get
            Set(value As Color)
                _glow = value
                Invalidate()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            _hot = True
            Invalidate()
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            _hot = False
            Invalidate()
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
            Dim d As Integer = Math.Max(1, Math.Min(_radius * 2, Math.Min(r.Width, r.Height)))
            Using path As New GraphicsPath()
                path.AddArc(r.X, r.Y, d, d, 180, 90)
                path.AddArc(r.Right - d, r.Y, d, d, 270, 90)
                path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
                path.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
                path.CloseFigure()
                Using b As New SolidBrush(If(_hot, _glow, _base)), p As New Pen(Color.FromArgb(120, Color.White))
                    e.Graphics.FillPath(b, path)
                    e.Graphics.DrawPath(p, path)
                End Using
            End Using
            Dim textLeft As Integer = 0
            If _image IsNot Nothing Then
                Dim s As Integer = Math.Min(Height - 4, _image.Height)
                e.Graphics.DrawImage(_image, 4, (Height - s) \ 2, s, s)
                textLeft = s + 4
            End If
            TextRenderer.DrawText(e.Graphics, _text, Font, New Rectangle(textLeft, 0, Width - textLeft, Height), ForeColor,
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        End Sub
    End Class
End Namespace
