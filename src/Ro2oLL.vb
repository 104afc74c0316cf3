''' <summary>
''' Panel that replaces each line of DATA that starts with a string by another text. The host
''' passes text in through DATA and gets the result back through Changed.
''' </summary>
Public Class Ro2oLL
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
        DATA = basTextEditor.ReplaceLinethatstartswith(DATA, TextBox13.Text, TextBox14.Text)
    End Sub
End Class
