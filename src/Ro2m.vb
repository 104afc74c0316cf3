''' <summary>
''' Holds a text value in DATA and raises Changed with the new text on every assignment. The button
''' handler replaces each match of TextBox13's text in DATA with the lines of TextBox14 in turn,
''' going back to the first line once all are used. If that throws, the message is shown, DATA is
''' restored and a simpler pass is run.
''' </summary>
Public Class Ro2m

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
        Dim old As String = DATA
        Try

            Dim tmp1 As Long
            Dim tmp2() As String
            Dim tmp3() As String
            If DATA <> "" Then
                tmp3 = Split(TextBox14.Text, vbCrLf)
                tmp2 = Split(DATA, TextBox13.Text)
                Dim incr As Integer = 1
                Dim incr_r As Long = 0
                ' Split gives one more part than there are matches, so the last pass finds no
                ' match and returns. For example, "a-b-c" with "-" and lines X, Y becomes "aXbYc".
                For tmp1 = 0 To UBound(tmp2)
                    If incr_r > UBound(tmp3) Then incr_r = 0

                    incr = InStr(incr, DATA, TextBox13.Text)
                    If incr = 0 Then Exit Sub
                    ' Replace drops the text before its start position, so the prefix is added
                    ' back. Changed is raised once per match. The next search starts after the
                    ' inserted line, so a line holding the search text is not replaced again.
                    DATA = Mid(DATA, 1, (incr - 1)) & Replace(DATA, TextBox13.Text, tmp3(incr_r), incr, 1, CompareMethod.Text)
                    incr += Len(tmp3(incr_r))
                    incr_r += 1
                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            DATA = old
            If DATA <> "" Then
                Dim tmp1 As Long
                Dim tmp2() As String
                Dim tmp3 As Long
                Dim tmp4() As String
                tmp4 = Split(TextBox14.Text, vbCrLf)
                tmp2 = Split(DATA, TextBox13.Text)
                ' Each pass replaces the first match left, counting from the start of the text, so
                ' a line that holds the search text can be matched again.
                For tmp1 = 0 To UBound(tmp2)
                    If tmp3 > UBound(tmp4) Then tmp3 = 0

                    DATA = Replace(DATA, TextBox13.Text, tmp4(tmp3), 1, 1, CompareMethod.Text)
                    tmp3 += 1
                Next
            End If
        End Try
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
