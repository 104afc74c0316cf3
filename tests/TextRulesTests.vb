''' <summary>
''' The rules and error paths the Text Pane tools rest on.
''' </summary>
Public Class TextRulesTests
    <Fact>
    Sub RemovingEveryLineGivesAnEmptyText()
        Assert.Equal("", RemoveLinethatexists(L("ab", "cb"), "b"))
        Assert.Equal("", RemoveLinethatNotexists(L("ab", "cd"), "x"))
        Assert.Equal("", RemoveLinethatstarts(L("#a", "#b"), "#", True))
        Assert.Equal("", RemoveLinethatXstarts(L("a.vb", "b.vb"), ".cs", False))
    End Sub

    <Fact>
    Sub AddNumbersPadsEveryBaseAndAppendsBelowText()
        Using f = NewMain()
            Dim n = f.Numbers1
            Assert.Equal(L("09", "0A", "0B", ""), Run(f, "", f.VistaButton3, n.VistaButton1, n.RadioHex, True, n.txtfrom, "09", n.txtto, "0B"))
            Assert.Equal(L("06", "07", "10", ""), Run(f, "", f.VistaButton3, n.VistaButton1, n.RadioOCT, True, n.txtfrom, "06", n.txtto, "10"))
            Assert.Equal(L("001", "010", "011", ""), Run(f, "", f.VistaButton3, n.VistaButton1, n.RadioBin, True, n.txtfrom, "001", n.txtto, "011"))
            Assert.Equal(L("01", "02", "10", ""), Run(f, "", f.VistaButton3, n.VistaButton1, n.RadioCustom, True, n.TxtCustom, "3", n.txtfrom, "01", n.txtto, "10"))
            Assert.Equal(L("x", "a", "c", "e", ""), Run(f, "x", f.VistaButton3, n.VistaButton1, n.RadioABC, True, n.txtfrom, "a", n.txtto, "e", n.txtStep, "2"))
        End Using
    End Sub

    <Fact>
    Sub ToolsStopWithAMessageOnMissingOrWrongInput()
        Using f = NewMain()
            Assert.Equal("cat", Run(f, "cat", f.VistaButton5, f.Ra2a1.VistaButton2, f.Ra2a1.TextBox41, "cow", f.Ra2a1.TextBox42, "cat"))
            Assert.Equal("First Item is not found", LastMessage)
            Run(f, "cat", f.VistaButton5, f.Ra2a1.VistaButton2, f.Ra2a1.TextBox41, "cat", f.Ra2a1.TextBox42, "dog")
            Assert.Equal("Second Item is not found", LastMessage)
            Run(f, " ", f.VistaButton6, f.Byletter1.VistaButton10)
            Assert.Equal("There is no data", LastMessage)
            Run(f, "abc", f.VistaButton6, f.Byletter1.VistaButton10, f.Byletter1.TextBox4, "01")
            Assert.Equal("Cann't be continuous", LastMessage)
            Run(f, "abc", f.VistaButton6, f.Byletter1.VistaButton10, f.Byletter1.TextBox4, "0")
            Assert.Equal("Cann't be continuous", LastMessage)
            Assert.Equal("abc", Run(f, "abc", f.VistaButton6, f.Byletter1.VistaButton10, f.Byletter1.TextBox4, "1", f.Byletter1.TextBox2, "CRX"))
            Assert.Equal("Not found in the old format", LastMessage)
            Assert.Equal("a=b", Run(f, "a=b", f.VistaButton11, f.Bysplit1.VistaButton10, f.Bysplit1.TextBox1, "3=1"))
            Assert.Equal("there is an error", LastMessage)
            Run(f, "", f.VistaButton30, f.GrSplit1.CommandLink1)
            Assert.Equal("there is no data", LastMessage)
            Assert.Equal(" ", Run(f, " ", f.VistaButton2, f.ItemAdder1.VistaButton7, f.ItemAdder1.ListBox1, {">"}))
            Assert.Equal("there is no thing", LastMessage)
            Assert.Equal("", Run(f, "", f.VistaButton3, f.Numbers1.VistaButton1, f.Numbers1.txtStep, "0"))
            Assert.Equal("The step can't be zero", LastMessage)
            Run(f, "", f.VistaButton3, f.Numbers1.VistaButton1, f.Numbers1.RadioHex, True, f.Numbers1.txtStep, "")
            Assert.Equal("The step can't be zero", LastMessage)
        End Using
    End Sub

    ''' <summary>Conversions and formulas that no tool reaches yet, through the program's own functions.</summary>
    <Fact>
    Sub RomanSmallFractionsAndFormulaFunctionsConvert()
        Assert.Equal("MCMXCIV", ConverNumber.Roman2Dec("1994"))
        Assert.Equal("0.0001", mbases.ConvertBase("0.0625", mbases.Bases.ebDecimal, mbases.Bases.ebBinary))
        Assert.Equal("1", ConverNumber.CalcMath("exp(0)", 0, 0))
        Assert.Equal("2", ConverNumber.CalcMath("floor(2.5)", 0, 0))
        Assert.Equal("0", ConverNumber.CalcMath("asec(1)", 0, 0))
        Assert.Equal("Two operators in a row.", ConverNumber.CalcMath("2*+3", 0, 0))
    End Sub
End Class
