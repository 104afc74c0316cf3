''' <summary>
''' Formats numbers with the pattern typed in TextBox26, either one value from TextBox25 into
''' TextBox27 or each numeric line of DATA, leaving other lines unchanged. The line-by-line result
''' is written back through DATA, so Changed is raised with the new text.
''' </summary>
Public Class Fnumber
    Dim _data As String
    Public Event Changed(ByVal e As String)
#Region "Usercontrol Login"
    Public Property DATA() As Object
        Get
            Return _data
        End Get
        Set(ByVal value As Object)
            _data = value
            ' Changed is raised on every assignment, including the write-back after line
            ' formatting.
            RaiseEvent Changed(_data)
        End Set
    End Property
#End Region
    Private Sub VistaButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton1.Click
        Try
            If IsNumeric(Trim(TextBox25.Text)) Then
                ' For example, 3.5 with the pattern "0.00" shows "3.50".
                TextBox27.Text = Format(CDbl(TextBox25.Text), TextBox26.Text)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CommandLink1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink1.Click
        Dim f() As String = Split(DATA, vbNewLine)
        Dim i As Int64
        For i = 0 To UBound(f)
            If IsNumeric(Trim(f(i))) Then
                f(i) = Format(CDbl(f(i)), TextBox26.Text)
            End If
        Next

        ' Lines are rejoined with the same separator used to split them, so the line count and
        ' order are kept.
        DATA = Join(f, vbNewLine)

    End Sub
End Class
