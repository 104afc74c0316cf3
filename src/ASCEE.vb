''' <summary>
''' Holds a text buffer in DATA and converts it between EBCDIC and ASCII when a command link is
''' clicked; each assignment to DATA, conversion results included, raises Changed with the new
''' string.
''' </summary>
Public Class ASCEE
#Region "DATA Property"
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


    Private Sub CommandLink2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink2.Click
        DATA = ebcdic_to_ascii(CStr(DATA))
    End Sub

    Private Sub CommandLink1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink1.Click
        ' If ascii_to_ebcdic throws, DATA keeps its old value and Changed is not raised.
        Try
            DATA = ascii_to_ebcdic(CStr(DATA))
        Catch ex As Exception

        End Try
    End Sub
End Class
