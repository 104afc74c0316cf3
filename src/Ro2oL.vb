''' <summary>
''' Holds a text value whose every assignment raises Changed with the stored string; the button
''' passes that value and the two box texts to basTextEditor.ReplaceLinethatexists and assigns the
''' result back.
''' </summary>
Public Class Ro2oL
 
    Public Event Changed(ByVal e As String)
    Private _data As String
    Public Property DATA() As Object
        Get
            Return _data
        End Get
        Set(ByVal value As Object)
            _data = value
            RaiseEvent Changed(_data)
        End Set
    End Property
    Private Sub VistaButton2_Click(sender As Object, e As EventArgs) Handles VistaButton2.Click
        DATA = basTextEditor.ReplaceLinethatexists(DATA, TextBox13.Text, TextBox14.Text)
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub MbPanel1_Click(sender As Object, e As EventArgs) Handles MbPanel1.Click

    End Sub
End Class
