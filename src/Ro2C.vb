Public Class Ro2C
    Private _data As String
    Public Event Changed(ByVal e As String)
    ''' <summary>
    ''' Every assignment raises Changed, even when the value is unchanged.
    ''' </summary>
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
        ' The Char box's text is passed before the Text box's, and the result raises Changed.
        DATA = ReplaceAfterChar(DATA, TextBox13.Text, TextBox14.Text)
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub MbPanel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MbPanel1.Click

    End Sub
End Class
