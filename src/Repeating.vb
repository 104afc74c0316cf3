Public Class Repeating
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
    Private Sub CommandLink1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink1.Click
        ' Val gives 0 for non-numeric count text. One extra copy of the text, plus the separator,
        ' always comes before the StrDupString result.
        DATA = DATA & IIf(CheckBox2.Checked, vbCrLf, "") & StrDupString(CInt(Val(TextBox34.Text)), DATA & IIf(CheckBox2.Checked, vbCrLf, ""))

    End Sub

    Private Sub CommandLink2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink2.Click
        Dim j As Long
        Dim lines() As String
        lines = Split(DATA, vbCrLf)

        For j = 0 To UBound(lines)
            lines(j) = lines(j) & IIf(CheckBox2.Checked, vbCrLf, "") & StrDupString(CInt(Val(TextBox34.Text)), lines(j) & IIf(CheckBox2.Checked, vbCrLf, ""))
        Next

        ' Split dropped every CrLf, so with the box unchecked all lines run together.
        DATA = Join(lines, "")

    End Sub
End Class
