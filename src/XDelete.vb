''' <summary>
''' Panel that deletes the lines of DATA that contain a string, or with "Not" keeps only those.
''' The host passes text in through DATA and gets the result back through Changed.
''' </summary>
Public Class XDelete
#Region "DATA"
    Private _data As String
    Public Event Changed(ByVal e As String)

    Public Property DATA() As Object
        Get
            Return _data
        End Get
        Set(ByVal value As Object)
            _data = CStr(value)
            RaiseEvent Changed(_data)
        End Set
    End Property
#End Region

    Private Sub CommandLink1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink1.Click
        ' RadioButton4 selects the plain match and RadioButton3 the "Not" match.
        If RadioButton4.Checked = True Then
            DATA = RemoveLinethatexists(CStr(DATA), txtPassword.Text)
        Else
            DATA = RemoveLinethatNotexists(CStr(DATA), txtPassword.Text)
        End If
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        Label2.Text = If(RadioButton4.Checked, "If Lines Contain Str:", "If Lines Not Contain Str:")
    End Sub
End Class
