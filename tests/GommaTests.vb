Imports System.Reflection

''' <summary>
''' Gomma (nav band "Gomma", "Go Programming"): scripts, the VB and C# tabs, the Crlf \n helper and
''' the Files band's script builders, each run the way a user runs them.
''' </summary>
Public Class GommaTests
    ''' <summary>Puts a script in the Gomma tab (when given), presses run and waits for the run to end.</summary>
    Private Shared Sub RunScript(ByVal f As SelteMex.Frmmain, Optional ByVal script As String = Nothing)
        If script IsNot Nothing Then f.Gomma1.FastColoredTextBox1.Text = script
        Click(f.Gomma1.VistaButton1)
        Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
        Dim lang = GetType(SelteMex.Gomma).GetProperty("Programming", flags).GetValue(f.Gomma1)
        Dim worker As ComponentModel.BackgroundWorker = GetType(SelteMex.LangGomma).GetProperty("Rubinback", flags).GetValue(lang)
        Dim limit = Now.AddSeconds(120)
        While worker.IsBusy AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks a run button; a message box it opens is closed, so a failure shows as a wrong result, not a hang.</summary>
    Private Shared Sub ClickClosingBoxes(ByVal button As Object)
        Using t As New Timer With {.Interval = 300}
            AddHandler t.Tick, Sub() Application.OpenForms.OfType(Of Form)().Where(Function(w) w.Modal).ToList().ForEach(Sub(w) w.Close())
            t.Start()
            Click(button)
        End Using
    End Sub

    Private Shared Function Lines(ParamArray l() As String) As String
        Return Join(l, vbCrLf)
    End Function

    <Fact>
    Sub ScriptSendsDataToEditorAndFunctionBlockIsAccepted()
        Using f = NewMain()
            Click(f.CommandLink1)
            RunScript(f, Lines("Function: Twice(a)", "Data = a & a", "end Function",
                               "SubMain:", "x = ""ab""", "Data = ucase(x) & ""c""", "End Sub"))
            Assert.Equal("ABc", f.WStext.Text)
        End Using
    End Sub

    <Fact>
    Sub ForScriptRunsBodyForEachValueThenTheNextLine()
        Using f = NewMain()
            Click(f.CommandLink1)
            RunScript(f, Lines("SubMain:", "s = ""-""", "for n from 1..3", "s = s & n", "end loop", "Data = s & ""!""", "End Sub"))
            Assert.Equal("-123!", f.WStext.Text)
        End Using
    End Sub

    <Fact>
    Sub NumberBuiltInsConvertHexLettersAndNegativesAndCheckDigits()
        Using f = NewMain()
            Click(f.CommandLink1)
            RunScript(f, Lines("SubMain:", "Data = HEXtoDEC_lbyl(""1F"") & "","" & HEXtoBIN_lbyl(""A"") & "","" & HEXtoOCT_lbyl(""1F"") & "","" & DectoBIN_lbyl(""-5"") & "","" & ConvertBases(""2Z"",16,10)", "End Sub"))
            Assert.Equal("31,1010,37,-101,", f.WStext.Text)
        End Using
    End Sub

    <Fact>
    Sub SortArrayBuiltInSortsTheLines()
        Using f = NewMain()
            Click(f.CommandLink1)
            RunScript(f, Lines("SubMain:", "Data = SortArray(""pear\nApple\nfig"")", "End Sub"))
            Assert.Equal(Lines("Apple", "fig", "pear"), f.WStext.Text)
        End Using
    End Sub

    <Fact>
    Sub BinaryAndJoinBuiltInsGiveBitsAndLinesPastTheShorterText()
        Using f = NewMain()
            Click(f.CommandLink1)
            RunScript(f, Lines("SubMain:", "Data = asciitoBIN(""A"") & JoinWithoutFreelbyl(""a\nb"", ""1"", ""-"")", "End Sub"))
            Assert.Equal("01000001 a-1" & vbCrLf & "b-", f.WStext.Text)
        End Using
    End Sub

    ''' <summary>
    ''' A false if: with a true nested if: inside, an elseif: whose condition holds a colon, and the
    ''' line right after fi.
    ''' </summary>
    <Fact>
    Sub IfScriptTakesTheRightBranchThenTheNextLine()
        Using f = NewMain()
            Click(f.CommandLink1)
            RunScript(f, Lines("SubMain:", "s = ""a:b""", "r = """"",
                               "if: s = ""x""", "if: 1 = 1", "r = r & ""nested""", "fi",
                               "elseif: s = ""a:b""", "r = r & ""elseif""",
                               "else:", "r = r & ""else""", "fi",
                               "r = r & ""+after""", "Data = r", "End Sub"))
            Assert.Equal("elseif+after", f.WStext.Text)
        End Using
    End Sub

    ''' <summary>A condition the compiler rejects throws in cEval, and the script stops there.</summary>
    <Fact>
    Sub ConditionThatDoesNotCompileStopsTheScript()
        Using f = NewMain()
            Click(f.CommandLink1)
            RunScript(f, Lines("SubMain:", "Data = ""before""", "if: nothing_here + 1 = 2", "x = 1", "fi", "Data = ""after""", "End Sub"))
            Assert.Equal("before", f.WStext.Text)
        End Using
    End Sub

    <Fact>
    Sub VbTabSampleReturnsToEditor()
        Using f = NewMain()
            Click(f.CommandLink1)
            Dim box = f.Gomma1.FastColoredTextBox2
            box.Text = box.Text.Replace("Msgbox(A(0))", "")
            ClickClosingBoxes(f.Gomma1.VistaButton2)
            Assert.Equal("M", f.WStext.Text)
        End Using
    End Sub

    <Fact>
    Sub CSharpTabSampleReturnsToEditor()
        Using f = NewMain()
            Click(f.CommandLink1)
            Dim box = f.Gomma1.FastColoredTextBox3
            box.Text = box.Text.Replace("MessageBox.Show(A[0]);", "")
            ClickClosingBoxes(f.Gomma1.VistaButton5)
            Assert.Equal("M", f.WStext.Text)
        End Using
    End Sub

    ''' <summary>
    ''' The saved-script trees list the folders beside the program's executable, which in a test
    ''' run is the test runner's; choosing a file in the VB tree loads it into the VB tab.
    ''' </summary>
    <Fact>
    Sub SavedScriptTreesListFoldersAndLoadTheChosenFile()
        Dim vb = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "VB")
        Directory.CreateDirectory(Path.Combine(vb, "sub"))
        File.WriteAllText(Path.Combine(vb, "sub", "hello.vb"), "Return ""hi""")
        ' A folder that holds only a folder.
        Directory.CreateDirectory(Path.Combine(vb, "deep", "er"))
        File.WriteAllText(Path.Combine(vb, "deep", "er", "x.vb"), "")
        Try
            Using f = NewMain()
                Click(f.CommandLink1)
                f.Gomma1.TabControl1.SelectedTab = f.Gomma1.TabPage2
                Application.DoEvents()
                Dim folders = f.Gomma1.TreeView2.Nodes(0).Nodes.Cast(Of TreeNode)()
                Assert.Equal("x", folders.Single(Function(n) n.Text = "deep").Nodes(0).Nodes(0).Text)
                Dim folder = folders.Single(Function(n) n.Text = "sub")
                f.Gomma1.TreeView2.SelectedNode = folder.Nodes(0)
                Assert.Equal("Return ""hi""", f.Gomma1.FastColoredTextBox2.Text)
            End Using
        Finally
            Directory.Delete(vb, True)
        End Try
    End Sub

    <Fact>
    Sub ScriptEditorMenuOpensAndSelectsAScriptFile()
        Dim script = Path.Combine(TempFolder(), "s.gmm")
        File.WriteAllText(script, Lines("SubMain:", "Data = ""opened""", "End Sub"))
        Using f = NewMain()
            Click(f.CommandLink1)
            ' A right click on the script editor shows its menu. Checked first, since the text box's
            ' own menu would open in its place and wait.
            Dim inner = f.Gomma1.FastColoredTextBox1.Controls(0)
            Assert.Same(f.Gomma1.ContextMenuStrip1, inner.ContextMenuStrip)
            For Each msg In {&H204, &H205}
                Send(inner, msg, 2, 5 << 16 Or 5)
            Next
            Application.DoEvents()
            Assert.True(f.Gomma1.ContextMenuStrip1.Visible)
            ClickAnsweringFileDialog(f.Gomma1.OpenFileToolStripMenuItem, script)
            Click(f.Gomma1.SelectAllToolStripMenuItem)
            Assert.Equal(f.Gomma1.FastColoredTextBox1.Text, f.Gomma1.FastColoredTextBox1.SelectedText)
            RunScript(f)
            Assert.Equal("opened", f.WStext.Text)
        End Using
    End Sub

    <Fact>
    Sub CrlfHelperGivesALiteralTheScriptReadsBack()
        Using f = NewMain()
            Click(f.CommandLink1)
            Click(f.Gomma1.VistaButton3)
            Using coden = Application.OpenForms.OfType(Of SelteMex.FrmCoden)().Single()
                Dim pasted = "C:\dir\n" & vbCrLf & "say ""hi"""
                coden.TextBox1.Text = pasted
                Assert.Equal("""C:\\dir\\n\nsay """"hi""""""", coden.TextBox2.Text)
                RunScript(f, Lines("SubMain:", "Data = " & coden.TextBox2.Text, "End Sub"))
                Assert.Equal(pasted, f.WStext.Text)
            End Using
        End Using
    End Sub

    ' The Files band's builders: file paths in the editor, written as on Windows with "\", which
    ' MONO_IOMAP=all maps; the script is edited as a user edits it and then run.

    ''' <summary>Writes the files into a new folder, puts their paths in the editor and clicks the builder.</summary>
    Private Shared Function Build(ByVal f As SelteMex.Frmmain, ByVal builder As Object, ParamArray files() As String) As String
        Dim dir = TempFolder()
        Dim paths As New List(Of String)
        For Each name In files
            File.WriteAllText(Path.Combine(dir, name), "one two")
            paths.Add(dir & "\" & name)
        Next
        f.WStext.Text = Join(paths.ToArray, vbCrLf)
        Click(builder)
        Return dir
    End Function

    Private Shared Sub Edit(ByVal f As SelteMex.Frmmain, ByVal find As String, ByVal replacement As String)
        Dim box = f.Gomma1.FastColoredTextBox1
        box.Text = box.Text.Replace(find, replacement)
    End Sub

    Private Shared Function Names(ByVal dir As String) As String
        Return Join(Directory.GetFiles(dir).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n).ToArray, ",")
    End Function

    <Fact>
    Sub BinaryReplaceBuilderReplacesInFiles()
        Using f = NewMain()
            Dim dir = Build(f, f.VistaButton20, "a.txt")
            Edit(f, "Find by", "two") : Edit(f, "Replace With", "2")
            RunScript(f)
            Assert.Equal("one 2", File.ReadAllText(Path.Combine(dir, "a.txt")))
        End Using
    End Sub

    <Fact>
    Sub ContentReplaceBuilderReplacesInFiles()
        Using f = NewMain()
            Dim dir = Build(f, f.VistaButton29, "a.txt")
            Edit(f, "Find by", "one") : Edit(f, "Replace With", "1")
            RunScript(f)
            Assert.Equal("1 two", File.ReadAllText(Path.Combine(dir, "a.txt")))
        End Using
    End Sub

    <Fact>
    Sub MultiReplaceBuilderMakesBothReplacements()
        Using f = NewMain()
            Dim dir = Build(f, f.VistaButton40, "a.txt")
            Dim box = f.Gomma1.FastColoredTextBox1
            box.Text = box.Text.Replace("A=""Find by""", "A=""one""").Replace("B=""Replace With""", "B=""1""") _
                               .Replace("C=""Find by""", "C=""two""").Replace("D=""Replace With""", "D=""2""")
            RunScript(f)
            Assert.Equal("1 2", File.ReadAllText(Path.Combine(dir, "a.txt")))
        End Using
    End Sub

    <Fact>
    Sub FindBuilderListsFilesHoldingTheText()
        Using f = NewMain()
            Dim dir = Build(f, f.VistaButton41, "gone.txt", "empty.txt", "a.txt", "b.txt")
            File.Delete(Path.Combine(dir, "gone.txt"))
            File.WriteAllText(Path.Combine(dir, "empty.txt"), "")
            File.WriteAllText(Path.Combine(dir, "b.txt"), "three")
            Edit(f, "Find by", "two")
            RunScript(f)
            Assert.Equal(dir & "\a.txt" & vbCrLf, f.WStext.Text)
            Assert.False(File.Exists(Path.Combine(dir, "gone.txt")))
            ' With no file holding the text, the editor is left empty.
            Edit(f, "A=""two""", "A=""none""")
            RunScript(f)
            Assert.Equal("", f.WStext.Text)
        End Using
    End Sub

    <Fact>
    Sub NameReplaceBuilderRenamesFiles()
        Using f = NewMain()
            Dim dir = Build(f, f.VistaButton38, "old1.txt", "old2.txt")
            Edit(f, "Find by", "OLD") : Edit(f, "Replace With", "new")
            RunScript(f)
            Assert.Equal("new1.txt,new2.txt", Names(dir))
        End Using
    End Sub

    <Fact>
    Sub UcaseBuilderRenamesFilesInCapitals()
        Using f = NewMain()
            Dim dir = Build(f, f.VistaButton21, "ab.txt")
            RunScript(f)
            Assert.Equal("AB.TXT", Names(dir))
        End Using
    End Sub

    <Fact>
    Sub NumberingBuilderRenamesFilesToNumbers()
        Using f = NewMain()
            Dim dir = Build(f, f.VistaButton39, "x.txt", "y.log")
            RunScript(f)
            Assert.Equal("1.txt,2.log", Names(dir))
        End Using
    End Sub
End Class
