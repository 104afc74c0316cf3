''' <summary>
''' Swaps two items typed in text boxes throughout DATA and reports which item is missing.
''' </summary>
Public Class Ra2a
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
        ' InStr returns 0 when the item is absent, and a nonzero position counts as True.
        If InStr(DATA, TextBox41.Text) Then
            If InStr(DATA, TextBox42.Text) Then
                Dim ff As String
                ' Private-use characters, which no keyboard types, so no item can match inside a placeholder.
                Dim Tm As String = ChrW(&HE000)
                Dim Tmp As String = ChrW(&HE001)
                ff = DATA
                ' With items "cat" and "dog", "cat dog" becomes Tm+" dog", then Tm+" "+Tmp, then
                ' Tm+" cat", then "dog cat"; a direct swap would leave "cat cat".
                ff = Replace(ff, TextBox41.Text, Tm, Compare:=CompareMethod.Text)
                ff = Replace(ff, TextBox42.Text, Tmp, Compare:=CompareMethod.Text)
                ff = Replace(ff, Tmp, TextBox41.Text)
                ff = Replace(ff, Tm, TextBox42.Text)
                DATA = ff
            Else
                MsgBox("Second Item is not found")
            End If

        Else
            MsgBox("First Item is not found")
        End If
    End Sub
End Class
