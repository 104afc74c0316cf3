Public Class MainWindowTests
    <Fact>
    Sub TypingShowsPositionAndAddsHistory()
        Using f = NewMain()
            Type(f.WStext, "ab" & vbCrLf & "cd")
            Assert.Equal("ab" & vbCrLf & "cd", f.WStext.Text)
            Assert.Equal("1/1", f.ProbeLabel.Text)
            f.Timer1.Enabled = False
            f.GetType().GetMethod("Timer1_Tick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {Nothing, Nothing})
            Assert.Equal("Ln 1 ,Col 2 ,Lns 2 ,chrs 6", f.ToolStripStatusLabel2.Text)
        End Using
    End Sub
End Class
