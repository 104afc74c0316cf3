Public Class Ro2oF
    Private _data As String
    Public Event Changed(ByVal e As String)
    Public Property DATA() As Object
        Get
            Return Me._data
        End Get
        Set(ByVal value As Object)
            ' Any Object is stored as String.
            Me._data = value
            ' Raised on every assignment, even unchanged, so the host hears each click.
            RaiseEvent Changed(Me._data)
        End Set
    End Property

    Private Sub VistaButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton2.Click
        DATA = ReplaceFirstText(DATA, TextBox13.Text, TextBox14.Text)
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
End Class
