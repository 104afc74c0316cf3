''' <summary>
''' Keeps a text value whose every assignment through DATA raises Changed with the new text; the
''' button passes DATA and the two text boxes to basTextEditor.ReplaceP and stores the result back.
''' </summary>
Public Class PRo2o
    Public Event Changed(ByVal e As String)
    Private _data As String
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
        ' Assigning through the property rather than the field is what raises Changed.
        DATA = basTextEditor.ReplaceP(DATA, TextBox13.Text, TextBox14.Text)
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
