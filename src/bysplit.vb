Public Class bysplit
    ''' <summary>
    ''' Backing text for DATA, with lines separated by CRLF and fields by the delimiter typed in
    ''' TextBox2.
    ''' </summary>
    Dim _data As String
    Event Changed(ByVal e As String)
    Public Property DATA()
        Get
            Return _data

        End Get
        Set(ByVal value)
            _data = value
            ' Every assignment, including each button's single final write, raises Changed with
            ' the new text.
            RaiseEvent Changed(_data)
        End Set
    End Property

    Private Sub VistaButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton10.Click
        Try
            If Trim(DATA) = "" Then
                MsgBox("There is no data")
                Exit Sub
            End If
            Dim m1() As String = Split(DATA, vbCrLf)
            ' TextBox1 holds colon-separated "target=source" pairs of 1-based column numbers.
            Dim m2() As String = Split(TextBox1.Text, ":")
            For i = 0 To UBound(m1)
                If m1(i).Contains(TextBox2.Text) Then
                    ' t keeps the original fields so each pair reads values from before any
                    ' change; "1=2:2=1" on "a,b" gives "b,a".
                    Dim t = Split(m1(i), TextBox2.Text)
                    Dim tt = Split(m1(i), TextBox2.Text)
                    For j = 0 To UBound(m2)
                        Dim ts = Split(m2(j), "=")
                        ' A column past either array's end throws, so the Catch runs before DATA
                        ' is written and the text stays unchanged.
                        tt(ts(0) - 1) = t(ts(1) - 1)

                    Next

                    m1(i) = Join(tt, TextBox2.Text)
                End If
            Next
            DATA = Join(m1, vbCrLf)
        Catch ex As Exception
            MsgBox("there is an error")
        End Try
    End Sub

    Private Sub VistaButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton1.Click
        Try
            If Trim(DATA) = "" Then
                MsgBox("There is no data")
                Exit Sub
            End If
            Dim m1() As String = Split(DATA, vbCrLf)

            Dim m2() As String = Split(TextBox1.Text, ":")

            ' Every line is processed here, even one without the delimiter; such a line is one
            ' field, so column "1" blanks it.
            For i = 0 To UBound(m1)
                Dim tt = Split(m1(i), TextBox2.Text)
                For j = 0 To UBound(m2)

                    ' Delimiters stay, and a line without that column is left as it is; a bad
                    ' number or one below 1 reaches the Catch before DATA is set, leaving the text
                    ' unchanged.
                    If m2(j) - 1 <= UBound(tt) Then tt(m2(j) - 1) = ""

                Next
                m1(i) = Join(tt, TextBox2.Text)
            Next
            DATA = Join(m1, vbCrLf)

        Catch ex As Exception
            MsgBox("there is an error")
        End Try
    End Sub
End Class
