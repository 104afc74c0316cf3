Public Class CodDatabase

    Private Sub BcButton3_Click(sender As System.Object, e As System.EventArgs) Handles BcButton3.Click
        ListBox1.Items.Clear()
    End Sub

    Private Sub CodDatabase_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        With ComboBox1
            .Items.AddRange(New Object() {"Visual basic", "C Sharp", "PHP", "JS"})
            ' Setting the index raises SelectedIndexChanged, which sets the editor to VB
            ' highlighting before any code is generated. AddRange must run first, or index 0 would
            ' not exist.
            .SelectedIndex = 0
        End With
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        ' Indexes 0 to 3 follow the AddRange order in Load, so both lists must change together.
        If ComboBox1.SelectedIndex = 0 Then
            WS.Language = FastColoredTextBoxNS.Language.VB
        ElseIf ComboBox1.SelectedIndex = 1 Then
            WS.Language = FastColoredTextBoxNS.Language.CSharp
        ElseIf ComboBox1.SelectedIndex = 2 Then
            WS.Language = FastColoredTextBoxNS.Language.PHP
        ElseIf ComboBox1.SelectedIndex = 3 Then
            WS.Language = FastColoredTextBoxNS.Language.JS
        End If
    End Sub

    Private Sub BcButton1_Click(sender As System.Object, e As System.EventArgs) Handles BcButton1.Click
        Dim st As String
        st = InputBox("input the col name")
        ' InputBox returns an empty string both for blank input and for Cancel, so both add
        ' nothing. Duplicate names are not checked and will be emitted twice.
        If st = "" Then
            Exit Sub
        Else
            ListBox1.Items.Add(st)
        End If
    End Sub

    Private Sub BcButton2_Click(sender As System.Object, e As System.EventArgs) Handles BcButton2.Click
        ' With no selection the index is -1, and RemoveAt(-1) would throw.
        If ListBox1.SelectedIndex = -1 Then
            Exit Sub
        Else
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the editor text from scratch on every click. Each branch follows the ComboBox1
    ''' order set in Load, so reordering that list changes which language's code is written.
    ''' </summary>
    Private Sub BcButton4_Click(sender As System.Object, e As System.EventArgs) Handles BcButton4.Click
        WS.Text = ""
        If ComboBox1.SelectedIndex = 0 Then
            WS.Text &= "'Load'"
            WS.Text &= vbCrLf
            ' Items are only ever added as strings, so the String loop variable always matches.
            For Each prop As String In ListBox1.Items
                WS.Text &= prop & "TextBox.text=GroupsPersons.Tables(""<TableName>"").Rows(""<Row>"").Item(""" & prop & """)"
                WS.Text &= vbCrLf
            Next
            WS.Text &= vbCrLf
            WS.Text &= "'Insert'"
            WS.Text &= vbCrLf
            For Each prop As String In ListBox1.Items
                WS.Text &= "dbInsert.Parameters.Add(dbInsert.CreateParameter).ParameterName = """ & prop & """"
                WS.Text &= vbCrLf
            Next

            WS.Text &= "dbInsert.CommandText = ""INSERT INTO <TableName> ("
            ' With an empty list, Count - 1 is -1 and the loop is skipped, giving "INSERT INTO
            ' <TableName> () VALUES ()".
            For i As Long = 0 To ListBox1.Items.Count - 1
                WS.Text &= "[" & ListBox1.Items(i) & "]"
                ' A separator goes after every item except the last: columns a, b, c give "[a]
                ' ,[b] ,[c]".
                If i = ListBox1.Items.Count - 1 Then
                Else

                    WS.Text &= " ,"
                End If
            Next
            WS.Text &= ") VALUES ("

            For i As Long = 0 To ListBox1.Items.Count - 1
                WS.Text &= ListBox1.Items(i)
                If i = ListBox1.Items.Count - 1 Then
                Else
                    WS.Text &= " ,"
                End If


            Next
            WS.Text &= ")""" & vbCrLf

            For Each prop As String In ListBox1.Items
                WS.Text &= "dbInsert.Parameters.Item(""" & prop & """).Value = iif(" & prop & "TextBox.Text="""",DBNull.Value," & prop & "TextBox.Text)"
                WS.Text &= vbCrLf
            Next


            WS.Text &= vbCrLf
            WS.Text &= "'Update'"
            WS.Text &= vbCrLf
            For Each prop As String In ListBox1.Items
                ' Update parameters take a "z" prefix so they match the placeholders in the SET
                ' clause below. For example, column Name gives parameter zName and "[Name] =
                ' zName".
                WS.Text &= "dbUpdate.Parameters.Add(dbInsert.CreateParameter).ParameterName = ""z" & prop & """"
                WS.Text &= vbCrLf
            Next

            WS.Text &= "dbUpdate.CommandText = ""UPDATE <TableName> set "
            For i As Long = 0 To ListBox1.Items.Count - 1
                WS.Text &= "[" & ListBox1.Items(i) & "] = z" & ListBox1.Items(i)

                If i = ListBox1.Items.Count - 1 Then
                Else
                    WS.Text &= " ,"
                End If
            Next
            ' The generated statement ends the string literal here and appends CurrentID, which
            ' the user's code must define.
            WS.Text &= " where [ID]="" & CurrentID" & vbCrLf

            For Each prop As String In ListBox1.Items
                WS.Text &= "dbUpdate.Parameters.Item(""z" & prop & """).Value = iif(" & prop & "TextBox.Text="""",DBNull.Value," & prop & "TextBox.Text)"
                WS.Text &= vbCrLf
            Next
            WS.Text &= vbCrLf
        ElseIf ComboBox1.SelectedIndex = 1 Then
            ' Generated C# lines call iif, which C# does not have, so a helper method is written
            ' first.
            WS.Text &= "        public Object iif(bool condition, Object istrue, Object isfalse)" & vbCrLf & "        {" & vbCrLf & "            if (condition)" & vbCrLf & "            {" & vbCrLf & "                return istrue;" & vbCrLf & "            }" & vbCrLf & "            else" & vbCrLf & "            {" & vbCrLf & "                return isfalse;" & vbCrLf & "            }" & vbCrLf & "        }"

            WS.Text &= "//Load//"
            WS.Text &= vbCrLf
            For Each prop As String In ListBox1.Items
                WS.Text &= prop & "textBox.text=GroupsPersons.Tables(""<TableName>"").Rows(""<Row>"").Item(""" & prop & """);"
                WS.Text &= vbCrLf
            Next
            WS.Text &= vbCrLf

            WS.Text &= vbCrLf


            WS.Text &= "//Insert//"
            WS.Text &= vbCrLf
            For Each prop As String In ListBox1.Items
                WS.Text &= "dbInsert.Parameters.Add(dbInsert.CreateParameter).ParameterName = """ & prop & """;"
                WS.Text &= vbCrLf
            Next

            WS.Text &= "dbInsert.CommandText = ""INSERT INTO <TableName> ("
            For i As Long = 0 To ListBox1.Items.Count - 1
                WS.Text &= "[" & ListBox1.Items(i) & "]"
                If i = ListBox1.Items.Count - 1 Then
                Else
                    WS.Text &= " ,"
                End If
            Next
            WS.Text &= ") VALUES ("

            For i As Long = 0 To ListBox1.Items.Count - 1
                WS.Text &= ListBox1.Items(i)
                If i = ListBox1.Items.Count - 1 Then
                Else
                    WS.Text &= " ,"
                End If
            Next
            WS.Text &= ")"";" & vbCrLf

            For Each prop As String In ListBox1.Items
                WS.Text &= "dbInsert.Parameters.Item(""" & prop & """).Value = iif(" & prop & "TextBox.Text==""""," & "DBNull.Value," & prop & "TextBox.Text);"
                WS.Text &= vbCrLf
            Next

            WS.Text &= vbCrLf
            WS.Text &= "//Update//"
            WS.Text &= vbCrLf
            For Each prop As String In ListBox1.Items
                WS.Text &= "dbUpdate.Parameters.Add(dbInsert.CreateParameter).ParameterName = ""z" & prop & """;"
                WS.Text &= vbCrLf
            Next

            WS.Text &= "dbUpdate.CommandText = ""UPDATE <TableName> set "
            For i As Long = 0 To ListBox1.Items.Count - 1
                WS.Text &= "[" & ListBox1.Items(i) & "] = z" & ListBox1.Items(i)

                If i = ListBox1.Items.Count - 1 Then
                Else
                    WS.Text &= " ,"
                End If
            Next
            WS.Text &= ") where [ID]="" & CurrentID ;" & vbCrLf

            For Each prop As String In ListBox1.Items
                WS.Text &= "dbUpdate.Parameters.Item(""z" & prop & """).Value =  iif(" & prop & "TextBox.Text==""""," & "DBNull.Value," & prop & "TextBox.Text);"
                WS.Text &= vbCrLf
            Next
            WS.Text &= vbCrLf
        ElseIf ComboBox1.SelectedIndex = 2 Then
            WS.Text &= vbCrLf
            WS.Text &= "#Insert#"
            WS.Text &= vbCrLf
            WS.Text &= "mysql_query(""INSERT INTO <Table> ("
            For i As Long = 0 To ListBox1.Items.Count - 1
                WS.Text &= ListBox1.Items(i)
                If i = ListBox1.Items.Count - 1 Then
                Else
                    WS.Text &= " ,"
                End If
            Next

            WS.Text &= ") VALUES ("
            For i As Long = 0 To ListBox1.Items.Count - 1
                ' Each PHP value is quoted and passed through mysql_real_escape_string. For
                ' example, column name gives '" . mysql_real_escape_string($name) . "'.
                WS.Text &= "'"" . mysql_real_escape_string($" & ListBox1.Items(i) & ") . ""'"
                If i = ListBox1.Items.Count - 1 Then
                Else
                    WS.Text &= " ,"
                End If
            Next

            WS.Text &= ")"";" & vbCrLf


            WS.Text &= vbCrLf
            WS.Text &= "#Update#"
            WS.Text &= vbCrLf
            WS.Text &= "mysql_query(""UPDATE <TableName> set "
            For i As Long = 0 To ListBox1.Items.Count - 1
                WS.Text &= ListBox1.Items(i) & " = '"" . mysql_real_escape_string($" & ListBox1.Items(i) & ") . ""'"
                If i = ListBox1.Items.Count - 1 Then
                Else
                    WS.Text &= " ,"
                End If
            Next

            WS.Text &= ") where [ID]="" . $CurrentID ;" & vbCrLf
            WS.Text &= vbCrLf
        ElseIf ComboBox1.SelectedIndex = 3 Then
            WS.Text &= "//Load//Insert//Update"
            WS.Text &= vbCrLf
            ' Server, catalog, user and password are left as angle-bracket placeholders for the
            ' user to fill in.
            WS.Text &= "var connection = new ActiveXObject(""ADODB.Connection"") ;" & vbCrLf & vbCrLf & "var connectionstring=""Data Source=<server>;Initial Catalog=<catalog>;User ID=<user>;Password=<password>;Provider=SQLOLEDB"";" & vbCrLf & vbCrLf & "connection.Open(connectionstring);" & vbCrLf & "var rs = new ActiveXObject(""ADODB.Recordset"");" & vbCrLf & vbCrLf & "rs.Open(""SELECT * FROM table"", connection);" & vbCrLf
            WS.Text &= vbCrLf
            WS.Text &= "//Load"
            WS.Text &= vbCrLf
            WS.Text &= "rs.MoveFirst;" & vbCrLf & "while(!rs.eof)" & vbCrLf & "{" & vbCrLf & "   document.write(rs.fields(1));" & vbCrLf & "   rs.movenext;" & vbCrLf & "}" & vbCrLf
            WS.Text &= vbCrLf
            WS.Text &= "//Insert"
            WS.Text &= vbCrLf
            WS.Text &= "rs.AddNew();"
            WS.Text &= vbCrLf

            WS.Text &= "//Insert,Update"
            WS.Text &= vbCrLf
            ' A variable is declared for each column, initialised to an empty string, and then
            ' assigned to the matching recordset field below.
            For i As Long = 0 To ListBox1.Items.Count - 1
                WS.Text &= "var " & ListBox1.Items(i) & " = """" ;"
                WS.Text &= vbCrLf
            Next
            For i As Long = 0 To ListBox1.Items.Count - 1
                WS.Text &= "rs.fields(""" & ListBox1.Items(i) & """)" & " = " & ListBox1.Items(i) & ";"
                WS.Text &= vbCrLf
            Next
            WS.Text &= "rs.Update();"
            WS.Text &= vbCrLf

            WS.Text &= vbCrLf & "rs.close;" & vbCrLf & "connection.close;" & vbCrLf

        End If
    End Sub

    ''' <summary>
    ''' Raised with the new value each time DATA is set.
    ''' </summary>
    Public Event Changed(ByVal e As String)
    Private _data As String
    ''' <summary>
    ''' DATA is typed Object but stored in a String field, so the value is converted on assignment
    ''' and Changed receives that string.
    ''' </summary>
    Public Property DATA() As Object
        Get
            Return Me._data
        End Get
        Set(value As Object)
            Me._data = value
            ' Fires on every assignment, even when the value has not changed.
            RaiseEvent Changed(Me._data)
        End Set
    End Property



End Class
