''' <summary>Gomma band: Go Databasing (CodDatabase) and Go Coding (CodeLibrary), as Frmmain holds them.</summary>
Public Class CodeToolsTests
    ''' <summary>Opens Go Databasing and adds columns through Add, answering each InputBox the way a user does.</summary>
    Private Function OpenDatabasing(f As SelteMex.Frmmain, ParamArray answers As String()) As SelteMex.CodDatabase
        Click(f.CommandLink2)
        Dim d = f.CodDatabase1
        Assert.Same(d, f.SplitContainer2.Panel1.Controls(0))
        For Each answer In answers
            ClickAnswering(d.BcButton1, Sub(box)
                                            box.Controls.OfType(Of TextBox)().First().Text = answer
                                            box.AcceptButton.PerformClick()
                                        End Sub)
        Next
        Return d
    End Function

    Private Function GetCode(d As SelteMex.CodDatabase, language As Integer) As String
        d.ComboBox1.SelectedIndex = language
        Click(d.BcButton4)
        Return d.WS.Text
    End Function

    <Fact>
    Sub VisualBasicCodeForColumns()
        Using f = NewMain()
            Dim d = OpenDatabasing(f, "Name", "", "Age")
            Assert.Equal({"Name", "Age"}, d.ListBox1.Items.Cast(Of String)())
            Dim code = GetCode(d, 0)
            Assert.Equal(FastColoredTextBoxNS.Language.VB, d.WS.Language)
            Assert.StartsWith("'Load'" & vbCrLf & "NameTextBox.text=GroupsPersons.Tables(""<TableName>"").Rows(""<Row>"").Item(""Name"")" & vbCrLf, code)
            Assert.Contains(vbCrLf & "dbInsert.CommandText = ""INSERT INTO <TableName> ([Name] ,[Age]) VALUES (Name ,Age)""" & vbCrLf, code)
            Assert.Contains(vbCrLf & "dbUpdate.CommandText = ""UPDATE <TableName> set [Name] = zName ,[Age] = zAge where [ID]="" & CurrentID" & vbCrLf &
                            "dbUpdate.Parameters.Item(""zName"").Value = iif(NameTextBox.Text="""",DBNull.Value,NameTextBox.Text)" & vbCrLf, code)
            Assert.Equal(code, GetCode(d, 0))
        End Using
    End Sub

    <Fact>
    Sub CSharpCodeAfterDeletingAColumn()
        Using f = NewMain()
            Dim d = OpenDatabasing(f, "Name", "Age")
            Click(d.BcButton2)
            Assert.Equal(2, d.ListBox1.Items.Count)
            d.ListBox1.SelectedIndex = 0
            Click(d.BcButton2)
            Assert.Equal({"Age"}, d.ListBox1.Items.Cast(Of String)())
            Dim code = GetCode(d, 1)
            Assert.Equal(FastColoredTextBoxNS.Language.CSharp, d.WS.Language)
            Assert.StartsWith("        public Object iif(bool condition, Object istrue, Object isfalse)", code)
            Assert.Contains(vbCrLf & "dbInsert.CommandText = ""INSERT INTO <TableName> ([Age]) VALUES (Age)"";" & vbCrLf &
                            "dbInsert.Parameters.Item(""Age"").Value = iif(AgeTextBox.Text=="""",DBNull.Value,AgeTextBox.Text);" & vbCrLf, code)
            Assert.DoesNotContain("""Name""", code)
        End Using
    End Sub

    <Fact>
    Sub PhpCodeForColumns()
        Using f = NewMain()
            Dim d = OpenDatabasing(f, "Name", "Age")
            Dim code = GetCode(d, 2)
            Assert.Equal(FastColoredTextBoxNS.Language.PHP, d.WS.Language)
            Assert.Contains("mysql_query(""INSERT INTO <Table> (Name ,Age) VALUES ('"" . mysql_real_escape_string($Name) . ""' ,'"" . mysql_real_escape_string($Age) . ""')"";" & vbCrLf, code)
            Assert.Contains("mysql_query(""UPDATE <TableName> set Name = '"" . mysql_real_escape_string($Name) . ""' ,Age = '", code)
        End Using
    End Sub

    <Fact>
    Sub JsCodeForColumnsThenCleared()
        Using f = NewMain()
            Dim d = OpenDatabasing(f, "Name", "Age")
            Dim code = GetCode(d, 3)
            Assert.Equal(FastColoredTextBoxNS.Language.JS, d.WS.Language)
            Assert.Contains(vbCrLf & "var Name = """" ;" & vbCrLf & "var Age = """" ;" & vbCrLf & "rs.fields(""Name"") = Name;" & vbCrLf & "rs.fields(""Age"") = Age;" & vbCrLf & "rs.Update();", code)
            Click(d.BcButton3)
            Assert.Equal(0, d.ListBox1.Items.Count)
            Assert.Contains("//Insert,Update" & vbCrLf & "rs.Update();", GetCode(d, 3))
        End Using
    End Sub

    ''' <summary>Without VBC.mdb the screen opens empty and makes no OleDbConnection, whose finalizer would end the process under Mono.</summary>
    <Fact>
    Sub GoCodingOpensEmptyWithoutDatabase()
        Using f = NewMain()
            Click(f.CommandLink3)
            Dim c = f.CodeLibrary1
            Assert.Same(c, f.SplitContainer2.Panel1.Controls(0))
            Assert.Equal(0, c.ListView1.Items.Count)
            Assert.Equal(6, c.ImageList1.Images.Count)
        End Using
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
End Class
