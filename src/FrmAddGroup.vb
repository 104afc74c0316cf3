' Inserts a new row into Groups from the form: a required name, an optional description and a
' language code picked by radio buttons. Conax.con is opened only if closed, and is closed again
' even if the insert fails; on success THECORE refreshes and the form closes.
Imports System.Data.OleDb
Public Class FrmAddGroup
    Public GroupID As String
    Public THECORE
    Private Sub FrmAddCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Clears earlier error markers so a corrected field no longer shows one.
        ErrorP.Clear()
        Dim cmd As OleDbCommand
        Dim thereisblank As Boolean = False
        If TextBox1.Text = "" Then
            ErrorP.SetError(TextBox1, "This is Important Field")
            thereisblank = True
        End If
        If thereisblank = True Then
            Exit Sub
        End If
        cmd = New OleDbCommand
        cmd.CommandType = CommandType.Text
        cmd.Connection = Conax.con
        With cmd.Parameters
            .Add(cmd.CreateParameter).ParameterName = "title"
            .Add(cmd.CreateParameter).ParameterName = "description"

        End With
        ' OleDb binds parameters by position, so the Add order above must match title then
        ' description in VALUES. LangCode always returns an integer, so lang can be inlined.
        cmd.CommandText = "INSERT INTO Groups ([GroupName],[description] ,[lang]) VALUES (title ,description," & LangCode() & ")"
        With cmd.Parameters

            ' Empty text becomes DBNull; the name can't be empty here, so only the description may
            ' be stored as null.
            .Item("title").Value = IIf(TextBox1.Text <> "", TextBox1.Text, DBNull.Value)
            .Item("description").Value = IIf(TextBox2.Text <> "", TextBox2.Text, DBNull.Value)
        End With
        If Conax.con.State = ConnectionState.Closed Then
            Conax.con.Open()
        End If
        Try
            cmd.ExecuteNonQuery()
        Finally
            Conax.con.Close()
        End Try

        ' Reached only if the insert did not throw; THECORE is untyped, so Refreshnow is bound at
        ' run time.
        THECORE.Refreshnow()
        Me.Close()
    End Sub
    Function LangCode()
        ' With no button checked the result is 0, the same as for RadioButton2.
        If RadioButton1.Checked = True Then
            Return 2
        ElseIf RadioButton2.Checked = True Then
            Return 0
        ElseIf RadioButton3.Checked = True Then
            Return 1
        Else
            Return 0
        End If
    End Function

End Class
