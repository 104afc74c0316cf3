''' <summary>
''' Text pasted into the upper box comes out in the lower box as a Gomma string literal, ready to
''' copy into a script: backslashes and quotes doubled, line breaks written as \n.
''' </summary>
Public Class FrmCoden
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Backslashes first, so the \ of each \n written afterwards is not doubled again.
        Dim literal As String = Replace(TextBox1.Text, "\", "\\")
        literal = Replace(literal, """", """""")
        literal = Replace(Replace(literal, vbCrLf, "\n"), vbLf, "\n")
        TextBox2.Text = """" & literal & """"
    End Sub
End Class
