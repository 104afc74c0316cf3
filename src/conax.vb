''' <summary>
''' RefreshData points the shared Jet connection at VBC.mdb beside the executable and reloads the
''' Groups and Codes tables into the shared GroupsPersons dataset, so it must run before anything
''' reads that dataset.
''' </summary>
Module conax
    Public con As New OleDb.OleDbConnection
    Public sa As OleDb.OleDbDataAdapter
    Public sa2 As OleDb.OleDbDataAdapter
    Public GroupsPersons As New DataSet
    Sub RefreshData()
        Dim str As String
        str = System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\VBC.mdb"
        con.ConnectionString = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source =" + str
        sa = New OleDb.OleDbDataAdapter("Select * from Groups", con)
        sa2 = New OleDb.OleDbDataAdapter("Select * from Codes", con)
        ' Emptying the dataset first keeps repeated refreshes from stacking rows.
        GroupsPersons.Clear()
        sa.Fill(GroupsPersons, "Groups")
        sa2.Fill(GroupsPersons, "Codes")
    End Sub
End Module
