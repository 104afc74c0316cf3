' Rewrites each line of DATA through a format from TextBox24, where [line] stands for the line, \n
' for a line break and \\ for a backslash, with optional %R{source&&find&&replacement} rules.
' Assigning DATA raises Changed with the new text.
Option Compare Text
Public Class byLine
    Private _data As String
    Public Event Changed(ByVal e As String)
    Public Property DATA()
        Get
            Return _data
        End Get
        Set(ByVal value)
            _data = value
            RaiseEvent Changed(_data)
        End Set
    End Property
    Private Sub VistaButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton10.Click
        Dim atxt() As String = Split(DATA, vbCrLf)

        For L As Long = 0 To UBound(atxt)
            Dim curline As String = atxt(L)
            Dim fmt As String = TextBox24.Text
            ' Null characters hold escaped backslashes aside, so "\\n" ends as a backslash
            ' followed by n, not a line break.
            fmt = Replace(fmt, "\\", vbNullChar)
            fmt = Replace(fmt, "\n", vbCrLf)
            fmt = Replace(fmt, vbNullChar, "\")

            If CheckBox6.Checked = True Then
                Dim ob(0) As ReplaceRule
                Dim c As Long = 0
                Dim satok() As String = Split(fmt, "%R{")
                For i As Long = LBound(satok) To UBound(satok) - 1
                    ' A rule lacking its two "&&" separators stays in the format as plain text.
                    If UBound(Split(satok(i + 1), "&&")) < 2 Then Continue For
                    ob(c).R1 = Split(satok(i + 1), "&&")(0)
                    ob(c).R2 = Split(satok(i + 1), "&&")(1)
                    ob(c).R3 = Split(Split(satok(i + 1), "&&")(2), "}")(0)
                    ' Each rule becomes a null-character placeholder; escaped backslashes were
                    ' already restored, so no other null characters remain.
                    fmt = Replace(fmt, "%R{" & ob(c).R1 & "&&" & ob(c).R2 & "&&" & ob(c).R3 & "}", vbNullChar)
                    c += 1
                    ReDim Preserve ob(c)
                Next
                For i As Long = 0 To c - 1
                    If ob(i).R1 = "[line]" Then ob(i).R1 = curline
                    ' Count 1 fills the leftmost placeholder, so rules apply in format order.
                    ' Example: %R{[line]&&a&&b} on line "cat" gives "cbt".
                    fmt = Replace(fmt, vbNullChar, Replace(ob(i).R1, ob(i).R2, ob(i).R3), 1, 1)
                Next

            End If

            atxt(L) = Replace(fmt, "[line]", curline)
        Next
        DATA = Join(atxt, vbCrLf)
    End Sub
    Structure ReplaceRule
        Dim R1 As String
        Dim R2 As String
        Dim R3 As String
    End Structure
End Class
