''' <summary>
''' Holds a text value and raises Changed on each assignment; the command links overwrite it with
''' mEncryptions.HashGet or HashGetf of its current value.
''' </summary>
Public Class MD5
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

    Private Sub CommandLink2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink2.Click
        ' Assigning via DATA, not _data, raises Changed.
        DATA = mEncryptions.HashGet(DATA)
    End Sub

    Private Sub CommandLink1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink1.Click
        DATA = mEncryptions.HashGetf(DATA)
    End Sub
End Class
