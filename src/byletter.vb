''' <summary>
''' Rearranges the characters of every line of DATA by matching chunks of a new layout (TextBox2)
''' against an old layout (TextBox1) of equal length, with the chunk size from TextBox4, and writes
''' the result back through DATA, which raises Changed.
''' </summary>
Public Class byletter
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
    Private Sub VistaButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton10.Click
        If Trim(DATA) = "" Then
            MsgBox("There is no data")
            Exit Sub
        End If
        ' Only text that Val reads back unchanged is accepted, so "01" or " 1" are refused, and
        ' a chunk size below 1, which would never move the loop on.
        If CStr(Val(TextBox4.Text)) <> TextBox4.Text OrElse Val(TextBox4.Text) < 1 Then
            MsgBox("Cann't be continuous")
            Exit Sub
        End If

        Dim txt As String = DATA

        If Len(TextBox1.Text) <> Len(TextBox2.Text) Then Exit Sub
        Dim alines() As String = Split(txt, vbCrLf)
        For L As Long = 0 To UBound(alines)
            Dim lcu As String = ""

            For i As Long = 1 To Len(TextBox1.Text) Step Val(TextBox4.Text)
                ' The chunk's position in the old layout, ignoring case, says where to copy from.
                ' Example: old "abcd", new "cdab" and size 2 turn line "1234" into "3412".
                Dim at As Integer = InStr(1, TextBox1.Text, Mid(TextBox2.Text, i, TextBox4.Text), CompareMethod.Text)
                If at = 0 Then
                    MsgBox("Not found in the old format")
                    ' Lines already converted are dropped, and DATA is left unchanged.
                    Exit Sub
                End If
                lcu &= Mid(alines(L), at, TextBox4.Text)
            Next
            alines(L) = lcu
        Next
        DATA = Join(alines, vbCrLf)
    End Sub
End Class
