' Edits one stored code snippet, loading it from the in-memory "Codes" table and writing changes
' back to the database. Load fills the title, code and description fields from a row of that
' table. The save button checks the required fields, runs a parameterized UPDATE, asks THECORE to
' refresh, then closes the form. The radio buttons both set the editor's highlighting and choose
' the language number that is saved.
Imports System.Data.OleDb
Public Class FrmCCode
    Public GroupID As String
    Public THECORE
    Public PID As String
    Private Sub FrmAddCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' PID holds two parts joined by "_": for "3_17", row 3 of the table fills the form and
        ' record 17 is updated on save.
        Dim TID As String() = Split(PID, "_")
        ' Any error below, such as a bad index or a null column, is skipped, so that field stays
        ' empty.
        On Error Resume Next
        TextBox1.Text = GroupsPersons.Tables("Codes").Rows(CInt(TID(0)))("title")
        FastColoredTextBox1.Text = GroupsPersons.Tables("Codes").Rows(CInt(TID(0)))("code")
        TextBox2.Text = GroupsPersons.Tables("Codes").Rows(CInt(TID(0)))("description")
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ErrorP.Clear()

        ' Both required fields get a marker before the method returns, not just the first empty
        ' one.
        Dim thereisblank As Boolean
        thereisblank = False
        If TextBox1.Text = "" Then
            ErrorP.SetError(TextBox1, "This is Important Field")
            thereisblank = True
        End If
        If FastColoredTextBox1.Text = "" Then
            ErrorP.SetError(FastColoredTextBox1, "This is Important Field")
            thereisblank = True
        End If
        If thereisblank Then
            Exit Sub
        End If

        Dim cmd As New OleDbCommand

        cmd.CommandType = CommandType.Text
        cmd.Connection = con
        ' OleDb binds parameters by position, so they are added in the same order they appear in
        ' the UPDATE text.
        cmd.Parameters.Add(cmd.CreateParameter()).ParameterName = "ztitle"
        cmd.Parameters.Add(cmd.CreateParameter()).ParameterName = "zcode"
        cmd.Parameters.Add(cmd.CreateParameter()).ParameterName = "zdescription"
        cmd.Parameters.Add(cmd.CreateParameter()).ParameterName = "zpid"

        ' The language is put into the text as a number from LangCode, not passed as a parameter.
        cmd.CommandText = "UPDATE Codes set [title] = ztitle ,[code] = zcode ,[description] = zdescription ,[lang] = " & LangCode() & " where [PID]=zpid"
        ' An empty field is stored as DBNull rather than "", and the description may be left
        ' empty.
        cmd.Parameters("ztitle").Value = IIf(Not TextBox1.Text = "", TextBox1.Text, DBNull.Value)
        cmd.Parameters("zcode").Value = IIf(Not FastColoredTextBox1.Text = "", FastColoredTextBox1.Text, DBNull.Value)
        cmd.Parameters("zdescription").Value = IIf(Not TextBox2.Text = "", TextBox2.Text, DBNull.Value)
        cmd.Parameters("zpid").Value = Split(Me.PID, "_")(1)

        ' The connection is opened only when closed, and the Finally block closes it even if the
        ' UPDATE throws.
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        THECORE.refreshnow()
        Me.Close()
    End Sub
    ''' <summary>
    ''' The saved numbers follow the highlighting set below: VB gives 2, C# gives 0, Custom gives 1,
    ''' and no selection gives 0.
    ''' </summary>
    Function LangCode()
        If RadioButton1.Checked Then
            Return 2
        ElseIf RadioButton2.Checked Then
            Return 0
        ElseIf RadioButton3.Checked Then
            Return 1

        End If
        Return 0
    End Function

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked Then
            FastColoredTextBox1.Language = FastColoredTextBoxNS.Language.VB
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then
            FastColoredTextBox1.Language = FastColoredTextBoxNS.Language.CSharp
        End If
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked Then
            FastColoredTextBox1.Language = FastColoredTextBoxNS.Language.Custom
        End If
    End Sub
End Class
