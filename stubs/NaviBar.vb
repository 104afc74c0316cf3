' Stand-in for the outside navigation bar control library Fenromex.NavigationBar
' (NaviBar, NaviBand, NaviGroup), which no registry here serves. Written from its callers in
' SelteMex (the Frmmain files) only, with just the members they use:
' an Outlook-like bar (caption header, the active band's client area, band buttons at the bottom:
' the first VisibleLargeButtons large, the rest small icons in a strip) and collapsible groups.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace Fenromex.NavigationBar

    Public Class NaviBar
        Inherits Control
        Implements ISupportInitialize
        Private Const HeaderH As Integer = 26, LargeH As Integer = 30, StripH As Integer = 30, MinClient As Integer = 60
        Private Class Hit
            Public R As Rectangle, Band As NaviBand, Large As Boolean
        End Class
        Private _active As NaviBand
        Private _large As Integer
        Private _hits As New List(Of Hit), _hot As Hit, _buttonsTop As Integer
        Private ReadOnly _tip As New ToolTip()
        Private ReadOnly _menu As New ContextMenuStrip()
        Public Sub New(container As IContainer)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            Dim more = _menu.Items.Add("Show More Buttons", Nothing, Sub() VisibleLargeButtons = _large + 1)
            Dim fewer = _menu.Items.Add("Show Fewer Buttons", Nothing, Sub() VisibleLargeButtons = _large - 1)
            AddHandler _menu.Opening, Sub()
                                          more.Enabled = _large < Bands().Count
                                          fewer.Enabled = _large > 0
                                      End Sub
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property ActiveBand As NaviBand
            Get
                Return _active
            End Get
            Set(value As NaviBand)
                If value Is _active Then Return
                _active = value
                PerformLayout()
                Invalidate()
            End Set
        End Property
        ''' <summary>How many bands show as large buttons; the rest are small icons in the bottom strip.</summary>
        Public Property VisibleLargeButtons As Integer
            Get
                Return _large
            End Get
            Set(value As Integer)
                Dim n = Bands().Count
                _large = Math.Max(0, If(n > 0, Math.Min(value, n), value))
                PerformLayout()
                Invalidate()
            End Set
        End Property
        ''' <summary>Kept for the designer; this stand-in draws no options button.</summary>
        Public Property ShowMoreOptionsButton As Boolean = True
        ''' <summary>Kept for the designer; this stand-in draws no collapse button.</summary>
        Public Property ShowCollapseButton As Boolean = True
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
        End Sub
        Private Function Bands() As List(Of NaviBand)
            Return Controls.OfType(Of NaviBand)().ToList()
        End Function
        Private Function Rtl() As Boolean
            Return RightToLeft = RightToLeft.Yes
        End Function
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            If TypeOf e.Control Is NaviBand Then e.Control.Visible = (e.Control Is _active OrElse _active Is Nothing)
            MyBase.OnControlAdded(e)
        End Sub
        Protected Overrides Sub OnControlRemoved(e As ControlEventArgs)
            If e.Control Is _active Then _active = Nothing
            MyBase.OnControlRemoved(e)
        End Sub
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim bs = Bands(), w = ClientSize.Width, h = ClientSize.Height
            If _active Is Nothing AndAlso bs.Count > 0 Then _active = bs(0)
            ' Large buttons give way to the client area when the bar is short.
            Dim nLarge = Math.Min(_large, bs.Count)
            Dim strip = If(bs.Count > nLarge, StripH, 0)
            nLarge = Math.Max(0, Math.Min(nLarge, (h - HeaderH - strip - MinClient) \ LargeH))
            strip = If(bs.Count > nLarge, StripH, 0)
            _hits.Clear()
            _buttonsTop = h - strip - nLarge * LargeH
            For i = 0 To nLarge - 1
                _hits.Add(New Hit With {.R = New Rectangle(0, _buttonsTop + i * LargeH, w, LargeH), .Band = bs(i), .Large = True})
            Next
            Dim smalls As New List(Of NaviBand)(bs.Skip(nLarge))
            If smalls.Count > 0 Then
                Dim cw = Math.Max(1, Math.Min(36, w \ smalls.Count))
                For i = 0 To smalls.Count - 1
                    Dim x = If(Rtl, w - (i + 1) * cw, i * cw)
                    _hits.Add(New Hit With {.R = New Rectangle(x, h - strip, cw, strip), .Band = smalls(i)})
                Next
            End If
            For Each b In bs
                If b Is _active Then b.SetBounds(1, HeaderH, Math.Max(0, w - 2), Math.Max(0, _buttonsTop - HeaderH))
                If b.Visible <> (b Is _active) Then b.Visible = (b Is _active)
            Next
            Invalidate()
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics, w = ClientSize.Width, h = ClientSize.Height
            g.Clear(SystemColors.Control)
            Dim align = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or
                        If(Rtl, TextFormatFlags.Right Or TextFormatFlags.RightToLeft, TextFormatFlags.Left)
            Dim head As New Rectangle(0, 0, w, HeaderH)
            If w > 0 Then
                Using br As New LinearGradientBrush(head, Color.SteelBlue, Color.MidnightBlue, LinearGradientMode.Vertical)
                    g.FillRectangle(br, head)
                End Using
            End If
            Using f As New Font(Font, FontStyle.Bold)
                TextRenderer.DrawText(g, If(_active Is Nothing, "", _active.Text), f, Rectangle.Inflate(head, -6, 0), Color.White, align)
            End Using
            For Each ht In _hits
                Dim r = ht.R
                If r.Width <= 0 OrElse r.Height <= 0 Then Continue For
                Dim c1 = Color.White, c2 = Color.LightSteelBlue
                If ht.Band Is _active Then c1 = Color.LightYellow : c2 = Color.Orange
                If ht Is _hot Then c1 = Color.White : c2 = Color.Gold
                Using br As New LinearGradientBrush(r, c1, c2, LinearGradientMode.Vertical)
                    g.FillRectangle(br, r)
                End Using
                g.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
                Dim img = ht.Band.SmallImage
                If ht.Large Then
                    Dim ir As New Rectangle(If(Rtl, r.Right - 24, r.X + 6), r.Y + (r.Height - 16) \ 2, 16, 16)
                    If img IsNot Nothing Then g.DrawImage(img, ir)
                    Dim tr As New Rectangle(r.X + If(Rtl, 4, 28), r.Y, r.Width - 32, r.Height)
                    Using f As New Font(Font, FontStyle.Bold)
                        TextRenderer.DrawText(g, ht.Band.Text, f, tr, Color.Black, align)
                    End Using
                ElseIf img IsNot Nothing Then
                    g.DrawImage(img, New Rectangle(r.X + (r.Width - 16) \ 2, r.Y + (r.Height - 16) \ 2, 16, 16))
                Else
                    TextRenderer.DrawText(g, Strings.Left(ht.Band.Text, 2), Font, r, Color.Black, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                End If
            Next
            g.DrawRectangle(SystemPens.ControlDark, 0, 0, w - 1, h - 1)
        End Sub
        Private Function HitAt(p As Point) As Hit
            Return _hits.FirstOrDefault(Function(x) x.R.Contains(p))
        End Function
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim ht = HitAt(e.Location)
            If ht Is _hot Then Return
            _hot = ht
            _tip.SetToolTip(Me, If(ht Is Nothing, Nothing, ht.Band.Text))
            Invalidate()
        End Sub
        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            _hot = Nothing
            Invalidate()
        End Sub
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Dim ht = HitAt(e.Location)
            If e.Button = MouseButtons.Right AndAlso e.Y >= _buttonsTop Then
                _menu.Show(Me, e.Location)
            ElseIf e.Button = MouseButtons.Left AndAlso ht IsNot Nothing Then
                ActiveBand = ht.Band
                ht.Band.RaiseClick()
            End If
        End Sub
    End Class

    ''' <summary>One page of the bar: its button (Text, SmallImage) and a scrolling ClientArea.</summary>
    Public Class NaviBand
        Inherits Control
        Private ReadOnly _client As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .Name = "ClientArea",
                                                    .BackColor = SystemColors.Window}
        Private _small As Image
        Public Sub New(container As IContainer)
            Controls.Add(_client)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public ReadOnly Property ClientArea As Panel
            Get
                Return _client
            End Get
        End Property
        Public Property SmallImage As Image
            Get
                Return _small
            End Get
            Set(value As Image)
                _small = value
                If Parent IsNot Nothing Then Parent.Invalidate()
            End Set
        End Property
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If Parent IsNot Nothing Then Parent.Invalidate()
        End Sub
        Friend Sub RaiseClick()
            OnClick(EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A collapsible group with a Caption header; clicking the header toggles Expanded.</summary>
    Public Class NaviGroup
        Inherits Panel
        Implements ISupportInitialize
        Private Const HeaderH As Integer = 20
        Private _caption As String = ""
        Private _expanded As Boolean = True
        Private _expandedHeight As Integer = 100
        Public Sub New(container As IContainer)
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            Padding = New Padding(1, HeaderH + 2, 1, 1)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Invalidate()
            End Set
        End Property
        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                _expanded = value
                Height = If(value, FullHeight(), HeaderH)
                ' The scrolling parent sizes its scroll range before its docking moves the groups
                ' below this one, so it lays out again once they stand where they belong.
                If Parent IsNot Nothing Then Parent.PerformLayout()
                Invalidate()
            End Set
        End Property
        Public Property ExpandedHeight As Integer
            Get
                Return _expandedHeight
            End Get
            Set(value As Integer)
                _expandedHeight = value
                If _expanded Then Height = FullHeight()
            End Set
        End Property
        ''' <summary>Kept for the designer; this stand-in shows no header menu.</summary>
        Public Property HeaderContextMenuStrip As ContextMenuStrip
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        ' ExpandedHeight, grown if needed so that every child shows.
        Private Function FullHeight() As Integer
            Dim need = Padding.Vertical
            For Each c As Control In Controls
                If c.Dock = DockStyle.Top OrElse c.Dock = DockStyle.Bottom Then
                    need += c.Height
                ElseIf c.Dock = DockStyle.None Then
                    need = Math.Max(need, c.Bottom + Padding.Bottom)
                End If
            Next
            Return Math.Max(Math.Max(_expandedHeight, need), HeaderH)
        End Function
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics, rtl = RightToLeft = RightToLeft.Yes
            Dim head As New Rectangle(0, 0, Width, HeaderH)
            If Width <= 0 Then Return
            Using br As New LinearGradientBrush(head, Color.AliceBlue, Color.LightSteelBlue, LinearGradientMode.Vertical)
                g.FillRectangle(br, head)
            End Using
            g.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            Dim glyph As New Rectangle(If(rtl, 2, Width - 20), 0, 18, HeaderH)
            TextRenderer.DrawText(g, If(_expanded, "▲", "▼"), Font, glyph, Color.MidnightBlue,
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Dim tr As New Rectangle(If(rtl, 22, 6), 0, Width - 28, HeaderH)
            Using f As New Font(Font, FontStyle.Bold)
                TextRenderer.DrawText(g, _caption, f, tr, Color.MidnightBlue, TextFormatFlags.VerticalCenter Or
                                      TextFormatFlags.EndEllipsis Or If(rtl, TextFormatFlags.Right Or TextFormatFlags.RightToLeft, TextFormatFlags.Left))
            End Using
        End Sub
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Cursor = If(e.Y < HeaderH, Cursors.Hand, Cursors.Default)
        End Sub
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Y < HeaderH AndAlso e.Button = MouseButtons.Left Then Expanded = Not _expanded
        End Sub
    End Class

End Namespace
