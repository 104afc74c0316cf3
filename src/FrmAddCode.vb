' Collects a title, a code snippet, an optional description and a language choice, then inserts
' one row into the Codes table through the connection con. The radio buttons set both the editor's
' syntax highlighting and the numeric lang value from LangCode. After a successful insert the
' fields are cleared and THECORE.refreshnow is called.
Imports System.Data.OleDb
Imports FastColoredTextBoxNS
Public Class FrmAddCode
    ''' <summary>
    ''' Must be set before saving, because it is written into the ID column of the new row.
    ''' </summary>
    Public GroupID As String
    ''' <summary>
    ''' Declared without a type, so refreshnow is resolved only at run time.
    ''' </summary>
    Public THECORE
    Private Sub FrmAddCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Both fields are checked before exiting, so every empty required field gets its own error
        ' mark.
        ErrorP.Clear()
        Dim cmd As OleDbCommand
        Dim err As Boolean = False
        If TextBox1.Text = "" Then
            ErrorP.SetError(TextBox1, "This is Important Field")
            err = True
        End If

        If FastColoredTextBox1.Text = "" Then
            ErrorP.SetError(FastColoredTextBox1, "This is Important Field")
            err = True
        End If
        If err = True Then
            Exit Sub
        End If

        cmd = New OleDbCommand
        cmd.CommandType = CommandType.Text
        cmd.Connection = con
        ' OleDb binds parameters by position, so this add order must match the VALUES order.
        cmd.Parameters.Add(cmd.CreateParameter).ParameterName = "groupid"
        cmd.Parameters.Add(cmd.CreateParameter).ParameterName = "title"
        cmd.Parameters.Add(cmd.CreateParameter).ParameterName = "code"
        cmd.Parameters.Add(cmd.CreateParameter).ParameterName = "description"
        cmd.CommandText = "INSERT INTO Codes ([ID] ,[title] ,[code] ,[description] ,[lang]) VALUES (groupid ,title ,code ,description," & LangCode() & ")"
        cmd.Parameters("groupid").Value = GroupID
        ' Validation already rejects an empty title or code, so only description can ever be
        ' stored as DBNull.
        cmd.Parameters("title").Value = IIf(TextBox1.Text <> "", TextBox1.Text, DBNull.Value)
        cmd.Parameters("code").Value = IIf(FastColoredTextBox1.Text <> "", FastColoredTextBox1.Text, DBNull.Value)
        cmd.Parameters("description").Value = IIf(TextBox2.Text <> "", TextBox2.Text, DBNull.Value)
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If
        ' If the insert throws, the connection still closes, but the fields are kept and no
        ' refresh happens.
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        TextBox1.Text = ""
        FastColoredTextBox1.Text = ""
        TextBox2.Text = ""
        THECORE.refreshnow
    End Sub
    ''' <summary>
    ''' VB maps to 2, CSharp to 0 and Custom to 1. With nothing checked it falls back to 0, the same
    ''' value as CSharp.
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
            FastColoredTextBox1.Language = Language.VB
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then
            FastColoredTextBox1.Language = Language.CSharp
        End If
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked Then
            FastColoredTextBox1.Language = Language.Custom
        End If
    End Sub
End Class
