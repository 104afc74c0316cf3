''' <summary>
''' Sorts the pieces of DATA: splits on a typed delimiter, adds each piece to a clsTree, then joins
''' what the tree returns and writes it back.
''' </summary>
Public Class cSort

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

        Dim delim As String = TextBox2.Text.Replace("[crlf]", vbCrLf)
        'Sort
        Dim items() As String = Split(Me.DATA, delim)

        Dim tree As New clsTree

        Dim x As Long
        For x = 0 To UBound(items)
            tree.AddItem(items(x), "")
        Next x

        Dim Level() As String = New String(0) {""}
        Dim sorted() As String = New String(0) {""}
        tree.SortItems(False, sorted, Level)

        Me.DATA = Join(sorted, delim)
        ' Mid from Len(delim)+1 drops the first Len(delim) characters, so with delimiter "," the
        ' text ",a,b" becomes "a,b".
        Me.DATA = Mid(Me.DATA, Len(delim) + 1)
    End Sub
End Class
