''' <summary>
''' Panel that trims every line of DATA on both sides, the left or the right. The host passes text
''' in through DATA and gets the result back through Changed.
''' </summary>
Public Class CTrim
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

    Private Sub CommandLink1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink1.Click
        DATA = basTextEditor.Trim_lbyl(DATA)
    End Sub

    Private Sub CommandLink2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink2.Click
        DATA = basTextEditor.lTrim_lbyl(DATA)
    End Sub

    Private Sub CommandLink3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink3.Click
        DATA = basTextEditor.RTrim_lbyl(DATA)
    End Sub
End Class
