Imports System.Reflection

Public Class MainWindowTests
    Private Shared Sub Invoke(ByVal target As Object, ByVal name As String, ParamArray args() As Object)
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, args)
        Application.DoEvents()
    End Sub

    <Fact>
    Sub StartRestoresSettingsAndClosingSavesThem()
        SelteMex.My.Settings.SizeForm = New Size(900, 640)
        SelteMex.My.Settings.Statex = FormWindowState.Normal
        SelteMex.My.Settings.SplitDelimeter = 230
        SelteMex.My.Settings.Theme = 3
        SelteMex.My.Settings.ButShow = 2
        SelteMex.My.Settings.Save()
        Using f = NewMain()
            Assert.Equal(New Size(900, 640), f.Size)
            Assert.Equal(230, f.SplitContainer1.SplitterDistance)
            Assert.Equal(Color.DodgerBlue, f.SplitContainer2.BackColor)
            Assert.True(f.ToolStripButton8.Checked)
            Assert.Equal(2, f.NaviBar2.VisibleLargeButtons)
            f.Size = New Size(820, 600)
            f.NaviBar2.VisibleLargeButtons = 1
            f.Close()
        End Using
        Assert.Equal(New Size(820, 600), SelteMex.My.Settings.SizeForm)
        Assert.Equal(1L, SelteMex.My.Settings.ButShow)
        SelteMex.My.Settings.Save()
        SelteMex.My.Settings.Reload()
        Assert.Equal(New Size(820, 600), SelteMex.My.Settings.SizeForm)
    End Sub

    <Fact>
    Sub TypingShowsPositionAndAddsHistory()
        Using f = NewMain()
            Type(f.WStext, "ab" & vbCrLf & "cd")
            Assert.Equal("1/1", f.ProbeLabel.Text)
            Invoke(f, "Timer1_Tick", Nothing, Nothing)
            Assert.Equal("Ln 1 ,Col 2 ,Lns 2 ,chrs 6", f.ToolStripStatusLabel2.Text)
            ' A key that leaves the text as it was adds no step.
            Type(f.WStext, "")
            Assert.Equal("1/1", f.ProbeLabel.Text)
        End Using
    End Sub

    <Fact>
    Sub BackNextHomeAndClearWalkTheHistory()
        Using f = NewMain()
            Type(f.WStext, "one")
            Type(f.WStext, " two")
            Assert.False(f.NextButton.Enabled)
            Click(f.BckButton)
            Assert.Equal("one", f.WStext.Text)
            Assert.Equal("1/2", f.ProbeLabel.Text)
            Assert.False(f.BckButton.Enabled)
            Assert.True(f.NextButton.Enabled)
            Click(f.NextButton)
            Assert.Equal("one two", f.WStext.Text)
            Click(f.ToolStripButton3)
            Assert.Equal("", f.WStext.Text)
            Assert.Equal("3/3", f.ProbeLabel.Text)
            Click(f.BckButton)
            Assert.Equal("one two", f.WStext.Text)
            Click(f.ToolStripButton1)
            Assert.Equal("1/0", f.ProbeLabel.Text)
            Click(f.BckButton)
            Assert.Equal("one two", f.WStext.Text)
        End Using
    End Sub

    <Fact>
    Sub HomeKeepsUnrecordedTextReachable()
        Using f = NewMain()
            f.WStext.Text = "opened"
            Click(f.ToolStripButton3)
            Assert.Equal("2/2", f.ProbeLabel.Text)
            Click(f.BckButton)
            Assert.Equal("opened", f.WStext.Text)
        End Using
    End Sub

    <Fact>
    Sub FixTextMakesEveryLineBreakOneCrLf()
        Using f = NewMain()
            f.WStext.Text = "a" & vbLf & "b" & vbCr & vbCr & "c"
            Click(f.btnFixtext)
            Assert.Equal("a" & vbCrLf & "b" & vbCrLf & "c", f.WStext.Text)
            Assert.Equal("1/1", f.ProbeLabel.Text)
        End Using
    End Sub

    <Fact>
    Sub HexEditsComeBackToTheText()
        Using f = NewMain()
            f.WStext.Text = "Hi"
            Click(f.ToolStripButton4)
            Assert.Equal(New Byte() {72, 105}, f.HexBox1.ByteProvider.Bytes.ToArray())
            f.HexBox1.Focus()
            Invoke(f.HexBox1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
            For Each c In "4f"
                Invoke(f.HexBox1, "OnKeyPress", New KeyPressEventArgs(c))
            Next
            Click(f.ToolStripButton2)
            Assert.Equal("Oi", f.WStext.Text)
            Assert.True(f.ToolStripButton2.Checked)
            Assert.False(f.ToolStripButton4.Checked)
        End Using
    End Sub

    <Fact>
    Sub OpenSaveAndSaveAsGoThroughTheFileOfTheDialog()
        Dim dir As String = TempFolder()
        IO.File.WriteAllText(Path.Combine(dir, "in.txt"), "from disk")
        Using f = NewMain()
            ClickAnsweringFileDialog(f.OpenFileToolStripMenuItem, Path.Combine(dir, "in.txt"))
            Assert.Equal("from disk", f.WStext.Text)
            f.WStext.Text = "changed"
            Click(f.SaveToolStripMenuItem)
            Assert.Equal("changed", IO.File.ReadAllText(Path.Combine(dir, "in.txt")))
            f.OpenFileDialog1.FileName = ""
            ClickAnsweringFileDialog(f.SaveToolStripMenuItem, Path.Combine(dir, "out.txt"))
            Assert.Equal("changed", IO.File.ReadAllText(Path.Combine(dir, "out.txt")))
            Assert.Equal(Path.Combine(dir, "out.txt"), f.OpenFileDialog1.FileName)
        End Using
    End Sub

    <Fact>
    Sub ContextMenuCopiesCutsPastesAndPopsUp()
        Using f = NewMain()
            f.WStext.Text = "abc"
            Click(f.SelectAllToolStripMenuItem)
            Assert.Equal("abc", f.WStext.SelectedText)
            Click(f.CutToolStripMenuItem)
            Assert.Equal("", f.WStext.Text)
            Click(f.PasteToolStripMenuItem)
            Click(f.PasteToolStripMenuItem)
            Assert.Equal("abcabc", f.WStext.Text)
            Assert.Equal("2/2", f.ProbeLabel.Text)
            Click(f.SelectAllToolStripMenuItem)
            Click(f.CopyToolStripMenuItem)
            Assert.Equal("abcabc", Clipboard.GetText())
            Click(f.PopUpToolStripMenuItem)
            Assert.Equal("abcabc", SelteMex.My.Forms.FrmText.FastColoredTextBox1.Text)
            SelteMex.My.Forms.FrmText.Close()
        End Using
    End Sub

    <Fact>
    Sub ColourButtonsSetTheColourAndTheSavedTheme()
        Dim expected() As Color = {Color.Gold, Color.Silver, Color.SaddleBrown, Color.DodgerBlue, Color.OrangeRed, Color.HotPink}
        Using f = NewMain()
            Dim buttons() As ToolStripButton = {f.ToolStripButton5, f.ToolStripButton6, f.ToolStripButton7, f.ToolStripButton8, f.ToolStripButton9, f.ToolStripButton10}
            For i = 0 To 5
                Click(buttons(i))
                Assert.Equal(expected(i), f.SplitContainer2.BackColor)
                Assert.Equal(i, SelteMex.My.Settings.Theme)
                Assert.Equal(1, buttons.Count(Function(b) b.Checked))
            Next
        End Using
    End Sub

    <Fact>
    Sub EveryNavButtonBringsAToolThatHasTheEditorText()
        Using f = NewMain()
            f.WStext.Text = "shared text"
            Dim buttons = f.NaviBar2.Controls.Cast(Of Control)().SelectMany(Function(band) Descendants(band)).
                Where(Function(c) TypeOf c Is VistaButtonTest.VistaButton OrElse TypeOf c Is Vista_Api.CommandLink).ToList()
            Assert.True(buttons.Count >= 40)
            For Each b In buttons
                f.ItemAdder1.BringToFront()
                f.SplitContainer2.Panel1.Controls.SetChildIndex(f.VistaClock1, 0)
                Click(b)
                Dim front As Object = f.SplitContainer2.Panel1.Controls(0)
                Assert.True(front IsNot f.VistaClock1 OrElse b Is f.VistaButton12, b.Name)
                If TypeOf front Is UserControl Then Assert.Equal("shared text", front.DATA)
            Next
        End Using
    End Sub
End Class
