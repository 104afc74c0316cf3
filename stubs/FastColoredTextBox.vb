' Stand-in for the FastColoredTextBox code editor control (FastColoredTextBoxNS), which no package
' registry here serves: a UserControl around a plain multi-line TextBox, written from what SelteMex
' calls. It keeps the text with CRLF line breaks, raises TextChanged, KeyDown and KeyUp, and reports
' the caret line and column. It does no syntax colouring: Language and the look properties are only
' kept as settings.
Imports System.ComponentModel

Namespace FastColoredTextBoxNS

    ''' <summary>The languages the editor can be set to. Kept only as a setting.</summary>
    Public Enum Language
        Custom
        CSharp
        VB
        PHP
        JS
    End Enum

    ''' <summary>A zero-based line and column in the text.</summary>
    Public Structure Place
        Public iChar As Integer
        Public iLine As Integer

        Public Sub New(iChar As Integer, iLine As Integer)
            Me.iChar = iChar
            Me.iLine = iLine
        End Sub
    End Structure

    ''' <summary>A stretch of text; only its start is kept, which is the caret.</summary>
    Public Class Range
        Public Start As Place

        Public Sub New(start As Place)
            Me.Start = start
        End Sub
    End Class

    Public Class TextChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class FastColoredTextBox
        Inherits UserControl

        Private ReadOnly box As TextBox

        ''' <summary>Raised on every change of the text, typed or set by code.</summary>
        Public Shadows Event TextChanged(sender As Object, e As TextChangedEventArgs)

        Public Sub New()
            box = New TextBox With {
                .Multiline = True, .AcceptsTab = True, .AcceptsReturn = True, .WordWrap = False,
                .ScrollBars = ScrollBars.Both, .MaxLength = Integer.MaxValue, .HideSelection = False,
                .BorderStyle = BorderStyle.None, .Dock = DockStyle.Fill}
            Font = New Font(FontFamily.GenericMonospace, 9.75F)
            BackColor = Color.White
            AddHandler box.TextChanged, Sub(s, e) RaiseEvent TextChanged(Me, New TextChangedEventArgs())
            AddHandler box.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler box.KeyUp, Sub(s, e) OnKeyUp(e)
            Controls.Add(box)
        End Sub

        ' Text is kept with CRLF between lines whatever the inner box uses.
        Private Shared Function ToCrLf(value As String) As String
            If String.IsNullOrEmpty(value) Then Return ""
            Return value.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Replace(vbLf, vbCrLf)
        End Function

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always),
         DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
        Public Overrides Property Text As String
            Get
                If box Is Nothing Then Return ""
                Return ToCrLf(box.Text)
            End Get
            Set(value As String)
                If box Is Nothing Then Return
                box.Text = ToCrLf(value)
                box.Select(0, 0)
            End Set
        End Property

        Public Property SelectedText As String
            Get
                Return ToCrLf(box.SelectedText)
            End Get
            Set(value As String)
                box.SelectedText = ToCrLf(value)
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return box.ReadOnly
            End Get
            Set(value As Boolean)
                box.ReadOnly = value
            End Set
        End Property

        ''' <summary>Number of lines; an empty text has one line.</summary>
        Public ReadOnly Property LinesCount As Integer
            Get
                Dim t = box.Text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf)
                Return t.Length - t.Replace(vbLf, "").Length + 1
            End Get
        End Property

        ''' <summary>The caret; Selection.Start is its zero-based line and column.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public ReadOnly Property Selection As Range
            Get
                Dim t = box.Text
                Dim pos = Math.Max(0, Math.Min(box.SelectionStart, t.Length))
                Dim line = 0, lineStart = 0
                For i = 0 To pos - 1
                    Dim c = t(i)
                    If c = ControlChars.Lf OrElse (c = ControlChars.Cr AndAlso (i + 1 >= t.Length OrElse t(i + 1) <> ControlChars.Lf)) Then
                        line += 1
                        lineStart = i + 1
                    End If
                Next
                Return New Range(New Place(pos - lineStart, line))
            End Get
        End Property

        Public Sub Copy()
            box.Copy()
        End Sub

        Public Sub Cut()
            box.Cut()
        End Sub

        Public Sub Paste()
            box.Paste()
        End Sub

        Public Sub SelectAll()
            box.SelectAll()
        End Sub

        ' Look settings the designers set; kept only.
        Public Property Language As Language = Language.Custom
        Public Property Paddings As Padding
        Public Property SelectionColor As Color = Color.FromArgb(50, 0, 0, 255)
        Public Property DisabledColor As Color = Color.FromArgb(100, 180, 180, 180)
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property BackBrush As Brush
        Public Property LeftBracket As Char = ChrW(0)
        Public Property RightBracket As Char = ChrW(0)
        Public Property CommentPrefix As String = "//"
        ' Shadowed and only kept, so the control does not scroll itself.
        Public Shadows Property AutoScrollMinSize As Size

        ' Colours, the context menu and focus go on to the inner text area.
        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            If box IsNot Nothing Then box.BackColor = BackColor
        End Sub

        Protected Overrides Sub OnForeColorChanged(e As EventArgs)
            MyBase.OnForeColorChanged(e)
            If box IsNot Nothing Then box.ForeColor = ForeColor
        End Sub

        Protected Overrides Sub OnContextMenuStripChanged(e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            If box Is Nothing Then Return
            box.ContextMenuStrip = ContextMenuStrip
            ' Mono's TextBox has a built-in menu that would be shown instead of the strip.
            If ContextMenuStrip IsNot Nothing Then box.ContextMenu = Nothing
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            box.Focus()
        End Sub
    End Class
End Namespace
