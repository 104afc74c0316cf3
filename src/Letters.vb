''' <summary>
''' Holds a text value in DATA and raises Changed with it after every assignment; each button
''' replaces DATA with a basTextEditor result computed from the current DATA and one text box's
''' text.
''' </summary>
Public Class Letters
    Private _data As String
    Public Event Changed(ByVal e As String)
    Public Property DATA() As Object
        Get
            Return _data
        End Get
        Set(ByVal value As Object)
            _data = value
            RaiseEvent Changed(_data)
        End Set
    End Property

    Private Sub VistaButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton1.Click
        DATA = basTextEditor.RemoveLeftChar2_lbyl(DATA, TextBox38.Text)
    End Sub

    Private Sub VistaButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton2.Click
        DATA = basTextEditor.RemoveRightChar2_lbyl(DATA, TextBox40.Text)
    End Sub
End Class
