' Stand-in for the outside hex editor control Be.Windows.Forms.HexBox (Be.HexEditor library),
' with its DynamicByteProvider and HexCasing enum. Written from SelteMex's callers only, and
' only with the members those callers use: a self-painted, scrollable hex view whose hex digits
' can be overwritten by typing 0-9 / A-F; every edit raises TextChanged.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms


Namespace Be.Windows.Forms

    ''' <summary>Letter case used for the hex digits a-f.</summary>
    Public Enum HexCasing
        Upper = 0
        Lower = 1
    End Enum

    ''' <summary>An editable byte source for a HexBox; edits are written straight into Bytes.</summary>
    Public Class DynamicByteProvider
        ''' <summary>The bytes as currently edited.</summary>
        Public ReadOnly Property Bytes As List(Of Byte)

        Public Sub New(data As Byte())
            Bytes = If(data Is Nothing, New List(Of Byte)(), New List(Of Byte)(data))
        End Sub

        ''' <summary>Commits pending changes. Edits are applied at once here, so nothing is left to do.</summary>
        Public Sub ApplyChanges()
        End Sub
    End Class

    ''' <summary>Shows bytes as hex (with optional line offsets and a string view) and lets the user overwrite hex digits.</summary>
    Public Class HexBox
        Inherits UserControl

        Private _provider As DynamicByteProvider
        Private _bytesPerLine As Integer = 16
        Private _useFixed As Boolean
        Private _lineInfoVisible As Boolean
        Private _stringViewVisible As Boolean
        Private _vbarWanted As Boolean
        Private ReadOnly _vbar As New VScrollBar()
        Private _caret As Integer          ' byte index of the caret
        Private _nibble As Integer         ' 0 = high hex digit, 1 = low hex digit
        Private _charW As Single = 7.0F
        Private _lineH As Integer = 14

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = Color.White
            Font = New Font(FontFamily.GenericMonospace, 9.0F)
            _vbar.Dock = DockStyle.Right
            _vbar.Visible = False
            _vbar.TabStop = False
            AddHandler _vbar.ValueChanged, Sub(s, e) Invalidate()
            Controls.Add(_vbar)
        End Sub

        Public Property ByteProvider As DynamicByteProvider
            Get
                Return _provider
            End Get
            Set(value As DynamicByteProvider)
                _provider = value
                _caret = 0 : _nibble = 0
                _vbar.Value = 0
                UpdateLayout()
            End Set
        End Property

        Public Property BytesPerLine As Integer
            Get
                Return _bytesPerLine
            End Get
            Set(value As Integer)
                _bytesPerLine = Math.Max(1, value) : UpdateLayout()
            End Set
        End Property

        Public Property UseFixedBytesPerLine As Boolean
            Get
                Return _useFixed
            End Get
            Set(value As Boolean)
                _useFixed = value : UpdateLayout()
            End Set
        End Property

        Public Property HexCasing As HexCasing = HexCasing.Upper

        Public Property LineInfoVisible As Boolean
            Get
                Return _lineInfoVisible
            End Get
            Set(value As Boolean)
                _lineInfoVisible = value : UpdateLayout()
            End Set
        End Property

        Public Property LineInfoForeColor As Color = Color.Empty

        Public Property StringViewVisible As Boolean
            Get
                Return _stringViewVisible
            End Get
            Set(value As Boolean)
                _stringViewVisible = value : UpdateLayout()
            End Set
        End Property

        Public Property VScrollBarVisible As Boolean
            Get
                Return _vbarWanted
            End Get
            Set(value As Boolean)
                _vbarWanted = value : UpdateLayout()
            End Set
        End Property

        Public Property ShadowSelectionColor As Color = Color.FromArgb(100, 60, 188, 255)

        Private ReadOnly Property Count As Integer
            Get
                Return If(_provider Is Nothing, 0, _provider.Bytes.Count)
            End Get
        End Property

        Private ReadOnly Property HexLeft As Single
            Get
                Return 4 + If(_lineInfoVisible, 10 * _charW, 0)
            End Get
        End Property

        Private Function EffectiveBpl() As Integer
            If _useFixed Then Return _bytesPerLine
            Dim perByte = _charW * (3 + If(_stringViewVisible, 1, 0))
            Dim avail = ClientSize.Width - HexLeft - _charW - If(_vbar.Visible, _vbar.Width, 0)
            Return Math.Max(1, CInt(Math.Floor(avail / perByte)))
        End Function

        Private Function LineCount() As Integer
            Return Math.Max(1, CInt(Math.Ceiling(Count / EffectiveBpl())))
        End Function

        Private Function VisibleLines() As Integer
            Return Math.Max(1, ClientSize.Height \ _lineH)
        End Function

        Private Sub UpdateLayout()
            Using bmp As New Bitmap(1, 1), g = Graphics.FromImage(bmp)
                _charW = g.MeasureString(New String("0"c, 32), Font, PointF.Empty, StringFormat.GenericTypographic).Width / 32
                _lineH = CInt(Math.Ceiling(Font.GetHeight(g))) + 1
            End Using
            Dim lines = LineCount(), vis = VisibleLines()
            _vbar.Visible = _vbarWanted AndAlso lines > vis
            _vbar.Minimum = 0
            _vbar.LargeChange = vis
            _vbar.SmallChange = 1
            _vbar.Maximum = Math.Max(0, lines - 1)
            If _vbar.Value > Math.Max(0, lines - vis) Then _vbar.Value = Math.Max(0, lines - vis)
            Invalidate()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e) : UpdateLayout()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e) : UpdateLayout()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics, bpl = EffectiveBpl(), fmt = StringFormat.GenericTypographic
            Dim hexFmt = If(HexCasing = HexCasing.Lower, "x2", "X2")
            Dim infoColor = If(LineInfoForeColor.IsEmpty, Color.Gray, LineInfoForeColor)
            Dim strLeft = HexLeft + (bpl * 3 + 1) * _charW
            Using fore As New SolidBrush(ForeColor), info As New SolidBrush(infoColor),
                  caretBrush As New SolidBrush(SystemColors.Highlight), shadow As New SolidBrush(ShadowSelectionColor)
                For row = 0 To VisibleLines()
                    Dim line = _vbar.Value + row, y = row * _lineH, first = line * bpl
                    If first >= Count AndAlso first > 0 Then Exit For
                    If _lineInfoVisible Then g.DrawString(first.ToString(If(HexCasing = HexCasing.Lower, "x8", "X8")), Font, info, 4, y, fmt)
                    For i = first To Math.Min(first + bpl, Count) - 1
                        Dim col = i - first, b = _provider.Bytes(i), x = HexLeft + col * 3 * _charW
                        If i = _caret Then
                            g.FillRectangle(shadow, x, y, 2 * _charW, _lineH - 1)
                            If Focused Then g.FillRectangle(caretBrush, x + _nibble * _charW, y + _lineH - 3, _charW, 2)
                            If _stringViewVisible Then g.FillRectangle(shadow, strLeft + col * _charW, y, _charW, _lineH - 1)
                        End If
                        g.DrawString(b.ToString(hexFmt), Font, fore, x, y, fmt)
                        If _stringViewVisible Then
                            Dim ch = If(b >= 32 AndAlso b < 127, ChrW(b), "."c)
                            g.DrawString(ch.ToString(), Font, fore, strLeft + col * _charW, y, fmt)
                        End If
                    Next
                    If _caret = Count AndAlso _caret >= first AndAlso _caret < first + bpl Then
                        g.FillRectangle(shadow, HexLeft + (_caret - first) * 3 * _charW, y, _charW, _lineH - 1)
                    End If
                Next
            End Using
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e) : Invalidate()
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e) : Invalidate()
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            If Count = 0 Then Return
            Dim bpl = EffectiveBpl(), col = CInt(Math.Floor((e.X - HexLeft) / _charW))
            If col < 0 OrElse col >= bpl * 3 Then Return
            Dim idx = (_vbar.Value + e.Y \ _lineH) * bpl + col \ 3
            If idx < Count Then MoveCaret(idx, If(col Mod 3 = 0, 0, 1))
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Dim v = _vbar.Value - Math.Sign(e.Delta) * 3
            _vbar.Value = Math.Max(0, Math.Min(v, Math.Max(0, LineCount() - VisibleLines())))
        End Sub

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Left, Keys.Right, Keys.Up, Keys.Down, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            Dim pos = _caret * 2 + _nibble, bpl = EffectiveBpl()
            Select Case e.KeyCode
                Case Keys.Left : pos -= 1
                Case Keys.Right : pos += 1
                Case Keys.Up : pos -= bpl * 2
                Case Keys.Down : pos += bpl * 2
                Case Keys.PageUp : pos -= bpl * 2 * VisibleLines()
                Case Keys.PageDown : pos += bpl * 2 * VisibleLines()
                Case Keys.Home : pos = 0
                Case Keys.End : pos = Math.Max(0, Count * 2 - 1)
                Case Else : Return
            End Select
            e.Handled = True
            pos = Math.Max(0, Math.Min(pos, Math.Max(0, Count * 2 - 1)))
            MoveCaret(pos \ 2, pos Mod 2)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            Dim digit = "0123456789abcdef".IndexOf(Char.ToLowerInvariant(e.KeyChar))
            If digit < 0 OrElse _caret >= Count Then Return
            e.Handled = True
            Dim b = _provider.Bytes(_caret)
            _provider.Bytes(_caret) = CByte(If(_nibble = 0, (digit << 4) Or (b And &HF), (b And &HF0) Or digit))
            Dim pos = Math.Min(_caret * 2 + _nibble + 1, Count * 2 - 1)
            MoveCaret(pos \ 2, pos Mod 2)
            OnTextChanged(EventArgs.Empty)
        End Sub

        Private Sub MoveCaret(index As Integer, nibble As Integer)
            _caret = index : _nibble = nibble
            Dim line = index \ EffectiveBpl(), vis = VisibleLines()
            If line < _vbar.Value Then
                _vbar.Value = line
            ElseIf line >= _vbar.Value + vis Then
                _vbar.Value = Math.Min(line - vis + 1, Math.Max(0, _vbar.Maximum))
            End If
            Invalidate()
        End Sub
    End Class

End Namespace
