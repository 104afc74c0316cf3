''' <summary>
''' Holds a text value in DATA, raising Changed on every assignment, and lets the button replace
''' every match of TextBox13's text with TextBox14's text.
''' </summary>
Public Class Ro2o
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

    Private Sub VistaButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton2.Click
        ' A count of -1 replaces all matches in one call, so Changed is raised once.
        DATA = Replace(DATA, TextBox13.Text, TextBox14.Text, 1, -1)
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
