''' <summary>
''' Splits the text in DATA on the delimiter in TextBox10 and keeps the piece at the zero-based
''' index in TextBox11. It does this for the whole text, or for each CRLF-separated line when
''' RadioButton3 is checked. When the index is out of range, the checked fallback keeps the previous
''' piece, the last piece, the TextBox12 text or an empty string.
''' </summary>
Public Class GrSplit
    Private _data As String
    Public Event Changed(ByVal e As String)
    Public Property DATA()
        Get
            Return _data
        End Get
        Set(ByVal value)
            _data = value
            ' Each set raises Changed once, so the per-line branch raises it only after rejoining.
            RaiseEvent Changed(_data)
        End Set
    End Property
    Private Sub CommandLink1_Click(sender As System.Object, e As System.EventArgs) Handles CommandLink1.Click
        Dim source As String = DATA
        If source = "" Then MsgBox("there is no data") : Exit Sub
        Dim i As Long
        If RadioButton3.Checked = True Then
            Dim lines = Split(source, vbCrLf)
            For i = LBound(lines) To UBound(lines)
                Try
                    ' Val reads leading digits, so "1x" gives 1 and non-numeric text gives 0;
                    ' "a,b,c" on "," with index 1 keeps "b". RadioButton8 makes the delimiter
                    ' match ignore case.
                    lines(i) = Split(lines(i), TextBox10.Text, , IIf(RadioButton8.Checked = True, CompareMethod.Text, CompareMethod.Binary))(Val(TextBox11.Text))
                Catch ex As Exception
                    If RadioButton6.Checked = True Then
                        Try
                            ' With index 3 on "a,b,c" this keeps "c"; if this lookup fails too,
                            ' the line stays unchanged.
                            lines(i) = Split(lines(i), TextBox10.Text, , IIf(RadioButton8.Checked = True, CompareMethod.Text, CompareMethod.Binary))(Val(TextBox11.Text) - 1)
                        Catch ex1 As Exception

                        End Try
                    ElseIf RadioButton10.Checked = True Then
                        Dim parts = Split(lines(i), TextBox10.Text, , IIf(RadioButton8.Checked = True, CompareMethod.Text, CompareMethod.Binary))
                        lines(i) = parts(UBound(parts))
                    ElseIf RadioButton7.Checked = True Then
                        lines(i) = TextBox12.Text
                    ElseIf RadioButton5.Checked = True Then
                        ' If no fallback option is checked, the line keeps its original text.
                        lines(i) = ""
                    End If
                End Try
            Next
            ' Rejoining with CRLF keeps the same number of lines as the input.
            DATA = Join(lines, vbCrLf)
        Else
            Try
                DATA = Split(source, TextBox10.Text, , IIf(RadioButton8.Checked = True, CompareMethod.Text, CompareMethod.Binary))(Val(TextBox11.Text))
            Catch ex As Exception
                If RadioButton6.Checked = True Then
                    Try
                        DATA = Split(source, TextBox10.Text, , IIf(RadioButton8.Checked = True, CompareMethod.Text, CompareMethod.Binary))(Val(TextBox11.Text) - 1)
                    Catch ex1 As Exception

                    End Try
                ElseIf RadioButton10.Checked = True Then
                    Dim parts = Split(source, TextBox10.Text, , IIf(RadioButton8.Checked = True, CompareMethod.Text, CompareMethod.Binary))
                    DATA = parts(UBound(parts))
                ElseIf RadioButton7.Checked = True Then
                    DATA = TextBox12.Text
                ElseIf RadioButton5.Checked = True Then
                    DATA = ""
                End If
            End Try
        End If
    End Sub

    Private Sub RadioButton7_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton7.CheckedChanged
        ' The text that "Print" writes is typed here, so the box shows only while Print is chosen.
        TextBox12.Visible = RadioButton7.Checked
    End Sub
End Class
