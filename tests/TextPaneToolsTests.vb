Imports System.Reflection

''' <summary>
''' Drives a Text Pane tool the way a user does: text in the editor, the tool's nav button, its
''' fields, its button; then the editor text is read back. Message boxes are closed and kept.
''' </summary>
Module ToolDriver
    ''' <summary>The last message box text a Run showed, or Nothing.</summary>
    Public LastMessage As String

    Function L(ParamArray lines() As String) As String
        Return Join(lines, vbCrLf)
    End Function

    ''' <summary>
    ''' fields are pairs of control and value: Checked for check and radio boxes, items for a list
    ''' box, Text otherwise. The nav button must bring the button's tool to the front.
    ''' </summary>
    Function Run(ByVal f As SelteMex.Frmmain, ByVal text As String, ByVal nav As Object, ByVal button As Control, ByVal ParamArray fields() As Object) As String
        f.WStext.Text = text
        Click(nav)
        Dim tool As Control = button
        While tool.Parent IsNot f.SplitContainer2.Panel1
            tool = tool.Parent
        End While
        Assert.Equal(0, f.SplitContainer2.Panel1.Controls.GetChildIndex(tool))
        For i = 0 To UBound(fields) Step 2
            If TypeOf fields(i) Is ButtonBase AndAlso Not TypeOf fields(i) Is Button Then
                fields(i).Checked = fields(i + 1)
            ElseIf TypeOf fields(i) Is ListBox Then
                fields(i).Items.AddRange(fields(i + 1))
            Else
                fields(i).Text = fields(i + 1)
            End If
        Next
        LastMessage = Nothing
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms
                                        If box.GetType().Name = "MessageBoxForm" Then
                                            LastMessage = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)
                                            box.Close()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Click(button)
        closer.Dispose()
        Return f.WStext.Text
    End Function
End Module

Public Class TextPaneToolsTests
    Private ReadOnly Fruit As String = L("apple pie", "banana split", "cherry tart")

    ' ---- Lines-Deleter, Replace Line that starts with, Trim, By Number ----

    <Fact>
    Sub LinesDeleterDropsOrKeepsLinesThatContainText()
        Using f = NewMain()
            Assert.Equal(L("apple pie", "cherry tart"), Run(f, Fruit, f.VistaButton35, f.XDelete1.CommandLink1, f.XDelete1.txtPassword, "an"))
            Assert.Equal("1/1", f.ProbeLabel.Text)
            ' A text that no line holds changes nothing and adds no history step.
            Assert.Equal(L("apple pie", "cherry tart"), Run(f, f.WStext.Text, f.VistaButton35, f.XDelete1.CommandLink1, f.XDelete1.txtPassword, "zz"))
            Assert.Equal("1/1", f.ProbeLabel.Text)
            Assert.Equal("banana split", Run(f, Fruit, f.VistaButton35, f.XDelete1.CommandLink1, f.XDelete1.RadioButton3, True, f.XDelete1.txtPassword, "an"))
            Assert.Equal("If Lines Not Contain Str:", f.XDelete1.Label2.Text)
        End Using
    End Sub

    <Fact>
    Sub ReplaceLineThatStartsWithReplacesWholeLine()
        Using f = NewMain()
            Assert.Equal(L("apple pie", "kiwi", "cherry tart"), Run(f, Fruit, f.VistaButton28, f.Ro2oLL1.VistaButton2, f.Ro2oLL1.TextBox13, "ban", f.Ro2oLL1.TextBox14, "kiwi"))
        End Using
    End Sub

    <Fact>
    Sub TrimCutsSpacesOnBothSidesOrOne()
        Using f = NewMain()
            Dim t = L("  a  ", " b", "c ")
            Assert.Equal(L("a", "b", "c"), Run(f, t, f.VistaButton13, f.CTrim1.CommandLink1))
            Assert.Equal(L("a  ", "b", "c "), Run(f, t, f.VistaButton13, f.CTrim1.CommandLink2))
            Assert.Equal(L("  a", " b", "c"), Run(f, t, f.VistaButton13, f.CTrim1.CommandLink3))
        End Using
    End Sub

    <Fact>
    Sub ByNumberSpellsNumbersInWords()
        Using f = NewMain()
            Assert.Equal(L("Twelve only", "x", "Three hundred and five only"), Run(f, L("12", "x", "305"), f.VistaButton14, f.CurrencyToText1.CommandLink1))
        End Using
    End Sub

    <Fact>
    Sub ByNumberSpellsBillionsInTheEditorAndTheBox()
        Using f = NewMain()
            Assert.Equal("Five billion only", Run(f, "5000000000", f.VistaButton14, f.CurrencyToText1.CommandLink1))
            f.CurrencyToText1.TextBox29.Text = "5000000000"
            Click(f.CurrencyToText1.VistaButton1)
            Assert.Equal("Five billion only", f.CurrencyToText1.TextBox30.Text)
        End Using
    End Sub

    ' ---- Add Managed ----

    <Fact>
    Sub ItemAdderPutsSnippetsInTurnOnTheLeft()
        Using f = NewMain()
            Assert.Equal(L("<a", "[b", "<c"), Run(f, L("a", "b", "c"), f.VistaButton2, f.ItemAdder1.VistaButton6, f.ItemAdder1.ListBox1, {"<", "["}))
        End Using
    End Sub

    <Fact>
    Sub AddNumbersCountsWithLeadingZeros()
        Using f = NewMain()
            Assert.Equal(L("08", "09", "10", "11", ""), Run(f, "", f.VistaButton3, f.Numbers1.VistaButton1, f.Numbers1.txtfrom, "08", f.Numbers1.txtto, "11"))
        End Using
    End Sub

    ' ---- Replace Managed ----

    <Fact>
    Sub ReplaceReplacesEveryMatch()
        Using f = NewMain()
            Assert.Equal(L("one dog", "two dogs"), Run(f, L("one cat", "two cats"), f.VistaButton4, f.Ro2o1.VistaButton2, f.Ro2o1.TextBox13, "cat", f.Ro2o1.TextBox14, "dog"))
        End Using
    End Sub

    <Fact>
    Sub ParallelReplacePairsLines()
        Using f = NewMain()
            Assert.Equal(L("rot green", "blau"), Run(f, L("red green", "blue"), f.VistaButton36, f.PRo2o1.VistaButton2, f.PRo2o1.TextBox13, L("red", "blue"), f.PRo2o1.TextBox14, L("rot", "blau")))
        End Using
    End Sub

    <Fact>
    Sub ParallelReplaceTakesListsTypedWithEnter()
        Using f = NewMain()
            Click(f.VistaButton36)
            TypeKeys(f.PRo2o1.TextBox13, "red" & vbCr & "pear")
            TypeKeys(f.PRo2o1.TextBox14, "blue" & vbCr & "plum")
            Assert.Equal(L("red", "pear"), f.PRo2o1.TextBox13.Text)
            f.WStext.Text = "red pear"
            Click(f.PRo2o1.VistaButton2)
            Assert.Equal("blue plum", f.WStext.Text)
        End Using
    End Sub

    <Fact>
    Sub ReplaceBetweenKeepsTheMarkers()
        Using f = NewMain()
            Assert.Equal(L("a[Z]b", "c[Z]d"), Run(f, L("a[x]b", "c[yy]d"), f.VistaButton23, f.Ro2ob1.VistaButton2, f.Ro2ob1.TextBox13, "[", f.Ro2ob1.TextBox1, "]", f.Ro2ob1.TextBox14, "Z"))
        End Using
    End Sub

    <Fact>
    Sub ReplaceBetweenLeavesTextBeforeTheFirstStartMarker()
        Using f = NewMain()
            Assert.Equal("note) a(#) b(#)", Run(f, "note) a(1) b(2)", f.VistaButton23, f.Ro2ob1.VistaButton2, f.Ro2ob1.TextBox13, "(", f.Ro2ob1.TextBox1, ")", f.Ro2ob1.TextBox14, "#"))
        End Using
    End Sub

    <Fact>
    Sub ReplaceLineIfExistReplacesLinesHoldingText()
        Using f = NewMain()
            Assert.Equal(L("apple pie", "X", "cherry tart"), Run(f, Fruit, f.VistaButton25, f.Ro2oL1.VistaButton2, f.Ro2oL1.TextBox13, "an", f.Ro2oL1.TextBox14, "X"))
        End Using
    End Sub

    <Fact>
    Sub AlternationSwapsTwoTexts()
        Using f = NewMain()
            Assert.Equal(L("dog and cat", "cat"), Run(f, L("cat and dog", "dog"), f.VistaButton5, f.Ra2a1.VistaButton2, f.Ra2a1.TextBox41, "cat", f.Ra2a1.TextBox42, "dog"))
            ' A one-character item is not matched inside the other item's placeholder.
            Assert.Equal(L("b1 a2", "a3 b4"), Run(f, L("a1 b2", "b3 a4"), f.VistaButton5, f.Ra2a1.VistaButton2, f.Ra2a1.TextBox41, "a", f.Ra2a1.TextBox42, "b"))
        End Using
    End Sub

    <Fact>
    Sub ReplaceWithMoreUsesTheLinesInTurn()
        Using f = NewMain()
            Assert.Equal(L("aPb", "QcP"), Run(f, L("aXb", "XcX"), f.VistaButton1, f.Ro2m1.VistaButton2, f.Ro2m1.TextBox13, "X", f.Ro2m1.TextBox14, L("P", "Q")))
            ' A line holding the searched text is not searched again.
            Assert.Equal("<X>a<X>", Run(f, "XaX", f.VistaButton1, f.Ro2m1.VistaButton2, f.Ro2m1.TextBox13, "X", f.Ro2m1.TextBox14, "<X>"))
        End Using
    End Sub

    <Fact>
    Sub ReplaceFirstTextIgnoresCase()
        Using f = NewMain()
            Assert.Equal(L("dog cat", "cat"), Run(f, L("Cat cat", "cat"), f.VistaButton26, f.Ro2oF1.VistaButton2, f.Ro2oF1.TextBox13, "cat", f.Ro2oF1.TextBox14, "dog"))
        End Using
    End Sub

    <Fact>
    Sub ReplaceAfterCharReplacesTheRestOfEachLine()
        Using f = NewMain()
            Assert.Equal(L("k=0", "a=0", "none"), Run(f, L("k=v", "a=b=c", "none"), f.VistaButton27, f.Ro2C1.VistaButton2, f.Ro2C1.TextBox13, "=", f.Ro2C1.TextBox14, "0"))
        End Using
    End Sub

    ' ---- Delete Managed ----

    <Fact>
    Sub SplitDeletesFieldsFromTheLeft()
        Using f = NewMain()
            Assert.Equal(L("b,c", "e", "f"), Run(f, L("a,b,c", "d,e", "f"), f.VistaButton8, f.SplitText1.VistaButton1, f.SplitText1.TextBox39, ",", f.SplitText1.TextBox38, "1"))
        End Using
    End Sub

    <Fact>
    Sub LettersDeletesLettersFromTheLeft()
        Using f = NewMain()
            Assert.Equal(L("cd", "", ""), Run(f, L("abcd", "ef", ""), f.VistaButton7, f.Letters1.VistaButton1, f.Letters1.TextBox38, "2"))
        End Using
    End Sub

    <Fact>
    Sub LinesLettersDeletesListedCountsInTurn()
        Using f = NewMain()
            Assert.Equal(L("bcd", "cd", "bcd"), Run(f, L("abcd", "abcd", "abcd"), f.VistaButton32, f.ItemsDeleter1.VistaButton6, f.ItemsDeleter1.ListBox1, New Object() {1, 2}))
            ' Remove takes the selected number, not an earlier one of the same value.
            f.ItemsDeleter1.ListBox1.Items.Add(1)
            f.ItemsDeleter1.ListBox1.SelectedIndex = 2
            Click(f.ItemsDeleter1.VistaButton4)
            Assert.Equal(L("bcd", "cd", "bcd"), Run(f, L("abcd", "abcd", "abcd"), f.VistaButton32, f.ItemsDeleter1.VistaButton6))
        End Using
    End Sub

    <Fact>
    Sub SELinesDeleterDropsLinesByStartOrEnd()
        Using f = NewMain()
            Assert.Equal("y", Run(f, L("#x", "y", "#z"), f.VistaButton37, f.DelStartWith1.CommandLink1, f.DelStartWith1.txtPassword, "#"))
            Assert.Equal(L("a.vb", "c.vb"), Run(f, L("a.vb", "b.cs", "c.vb"), f.VistaButton37, f.DelStartWith1.CommandLink1, f.DelStartWith1.RadioButton2, True, f.DelStartWith1.RadioButton3, True, f.DelStartWith1.txtPassword, ".vb"))
        End Using
    End Sub

    ' ---- Format Managed ----

    <Fact>
    Sub ByLineFillsAPatternPerLine()
        Using f = NewMain()
            Assert.Equal(L("<a>", "a", "<b>", "b"), Run(f, L("a", "b"), f.VistaButton10, f.ByLine1.VistaButton10, f.ByLine1.TextBox24, "<[line]>\n[line]"))
            ' With Replace, a rule lacking its "&&" separators stays as text beside a whole one.
            Assert.Equal("Ab-%R{ab}", Run(f, "ab", f.VistaButton10, f.ByLine1.VistaButton10, f.ByLine1.CheckBox6, True, f.ByLine1.TextBox24, "%R{[line]&&a&&A}-%R{[line]}"))
        End Using
    End Sub

    <Fact>
    Sub ByLettersReordersChunks()
        Using f = NewMain()
            Assert.Equal("31012024", Run(f, "20240131", f.VistaButton6, f.Byletter1.VistaButton10, f.Byletter1.TextBox1, "abcdefgh", f.Byletter1.TextBox2, "ghefabcd", f.Byletter1.TextBox4, "2"))
        End Using
    End Sub

    <Fact>
    Sub ByDelimiterSwapsColumns()
        Using f = NewMain()
            Assert.Equal(L("b=a", "d=c", "e"), Run(f, L("a=b", "c=d", "e"), f.VistaButton11, f.Bysplit1.VistaButton10, f.Bysplit1.TextBox1, "1=2:2=1", f.Bysplit1.TextBox2, "="))
        End Using
    End Sub

    <Fact>
    Sub SortSortsItemsBetweenAOneCharacterDelimiter()
        Using f = NewMain()
            Assert.Equal("apple,fig,pear", Run(f, "pear,apple,fig", f.VistaButton19, f.CSort1.CommandLink1, f.CSort1.TextBox2, ","))
        End Using
    End Sub

    <Fact>
    Sub RepeatAddsCopiesOfTheText()
        Using f = NewMain()
            Assert.Equal(L("ab", "c", "ab", "c", ""), Run(f, L("ab", "c"), f.VistaButton24, f.Repeating1.CommandLink1))
        End Using
    End Sub

    ' ---- Encryptions ----

    <Fact>
    Sub MD5HashesLinesOrTheFilesTheyName()
        Using f = NewMain()
            Assert.Equal(L("900150983cd24fb0d6963f7d28e17f72", "d41d8cd98f00b204e9800998ecf8427e"), Run(f, L("abc", ""), f.VistaButton15, f.MD51.CommandLink2))
            Dim file = Path.Combine(TempFolder(), "a.txt")
            IO.File.WriteAllText(file, "abc")
            Assert.Equal(L("900150983cd24fb0d6963f7d28e17f72", "/no/such"), Run(f, L(file, "/no/such"), f.VistaButton15, f.MD51.CommandLink1))
            Directory.Delete(Path.GetDirectoryName(file), True)
        End Using
    End Sub

    <Fact>
    Sub AsciiEbcdicConvertsBothWays()
        Using f = NewMain()
            Assert.Equal(Chr(193) & Chr(194) & Chr(64) & Chr(240), Run(f, "AB 0", f.VistaButton17, f.Ascee1.CommandLink1))
            Assert.Equal("AB 0", Run(f, f.WStext.Text, f.VistaButton17, f.Ascee1.CommandLink2))
        End Using
    End Sub

    <Fact>
    Sub CipherThenDecipherGivesTheLinesBack()
        Using f = NewMain()
            Dim secret = Run(f, Fruit, f.VistaButton18, f.CipherDecipher1.CommandLink1, f.CipherDecipher1.txtPassword, "pw")
            Assert.NotEqual(Fruit, secret)
            Assert.Equal(Fruit, Run(f, secret, f.VistaButton18, f.CipherDecipher1.CommandLink2))
            ' Letters outside the ANSI code page come back too.
            Dim greek = Run(f, "Alpha " & ChrW(937) & ChrW(956), f.VistaButton18, f.CipherDecipher1.CommandLink1)
            Assert.Equal("Alpha " & ChrW(937) & ChrW(956), Run(f, greek, f.VistaButton18, f.CipherDecipher1.CommandLink2))
        End Using
    End Sub

    ' ---- Split/Join ----

    <Fact>
    Sub GroupSplitKeepsOneFieldPerLine()
        Using f = NewMain()
            Assert.Equal(L("b", "e", ""), Run(f, L("a:b:c", "d:e", "f"), f.VistaButton30, f.GrSplit1.CommandLink1, f.GrSplit1.TextBox11, "1"))
        End Using
    End Sub

    <Fact>
    Sub GroupSplitPrintsTheTypedTextWhereTheFieldIsMissing()
        Using f = NewMain()
            Assert.Equal(L("b", "none"), Run(f, L("a:b", "c"), f.VistaButton30, f.GrSplit1.CommandLink1, f.GrSplit1.TextBox11, "1", f.GrSplit1.RadioButton7, True, f.GrSplit1.TextBox12, "none"))
            Assert.True(f.GrSplit1.TextBox12.Visible)
        End Using
    End Sub

    <Fact>
    Sub JoinJoinsTwoListsLineByLine()
        Using f = NewMain()
            Run(f, "", f.VistaButton31, f.GrJoin1.VistaButton1, f.GrJoin1.TextBox6, L("a", "b", "c"), f.GrJoin1.TextBox7, L("1", "2"), f.GrJoin1.TextBox8, "-")
            Dim deadline = Now.AddSeconds(10)
            While f.WStext.Text = "" AndAlso Now < deadline
                Application.DoEvents()
            End While
            Assert.Equal(L("a-1", "b-2", "c-"), f.WStext.Text)
        End Using
    End Sub
End Class
