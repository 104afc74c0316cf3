Public Class Ro2ob
    Private _data As String
    Public Event Changed(ByVal e As String)
    Public Property DATA() As Object
        Get
            Return Me._data
        End Get
        Set(ByVal value As Object)
            Me._data = value
            ' Changed fires on every assignment, even an unchanged value, so each Replace click
            ' reaches the host.
            RaiseEvent Changed(Me._data)
        End Set
    End Property

    Private Sub VistaButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton2.Click
        ' Arguments are the start marker, end marker, then replacement.
        DATA = ReplaceBetween(DATA, TextBox13.Text, TextBox1.Text, TextBox14.Text)
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub MbPanel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MbPanel1.Click

    End Sub
End Class
