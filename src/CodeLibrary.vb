' Lists the groups and entries kept in a VBC.mdb file beside the executable, using one ListView
' that shows either every group or the entries of one group. Each item's key records what it is:
' "G<Id>" for a group and "P<row index>_<Pid>" for an entry. The click, edit and delete handlers
' read these keys back into database ids. CurrentGroup holds the mode: it is empty while groups
' are shown and holds a group id once a group is entered. Every write is a parameterized OleDb
' command on conax.con, followed by refreshnow, which reloads conax and redraws whichever mode is
' current.
Imports System.Data.OleDb
Public Class CodeLibrary
    Private _data As String
    ''' <summary>
    ''' The value is stored in a String field, so whatever is assigned is converted to text before
    ''' Changed is raised with that text.
    ''' </summary>
    Public Property DATA As Object
        Get
            Return _data
        End Get
        Set(value As Object)
            _data = value
            ' Changed fires on every assignment, even when the value has not changed.
            RaiseEvent Changed(_data)
        End Set
    End Property

    Public Event Changed(ByVal e As String)

    Private Sub CodeLibrary_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Nothing is loaded unless the database file exists in the executable's folder.
        If IO.File.Exists(IO.Path.GetDirectoryName(Application.ExecutablePath) & "\VBC.mdb") Then
            conax.RefreshData()
            ListView1.Items.Clear()
            LoadGroups()
        End If
    End Sub

    Dim CurrentGroup As String

    Public Sub EnterGroup(ByVal GroupSelected As String)
        ToolStrip2.Visible = True
        ' Only group names are renamed in place; LoadGroups turns this back on.
        ListView1.LabelEdit = False
        ListView1.Items.Clear()
        CurrentGroup = GroupSelected
        ' i counts every Codes row, including rows that are skipped, so it is the row's position
        ' in the table. The third row with Pid 17 gets the key "P2_17", which stays unique even if
        ' a Pid repeats.
        Dim i As Int64 = 0
        For Each row As DataRow In conax.GroupsPersons.Tables("Codes").Rows
            If row.Item("id") IsNot DBNull.Value Then
                ' A group id of -1 lists the entries of every group.
                If row.Item("Id") = CInt(GroupSelected) OrElse CInt(GroupSelected) = -1 Then
                    If row.Item("lang") IsNot DBNull.Value Then
                        ' Entry images are the lang value plus 3, placed after the group images.
                        ' ToolStripButton6 subtracts 3 to get lang back. A null lang also gets
                        ' image 3, the same as lang 0.
                        ListView1.Items.Add("P" & i.ToString & "_" & row.Item("Pid"), row.Item("title").ToString.Trim, row.Item("lang") + 3)
                    Else
                        ListView1.Items.Add("P" & i.ToString & "_" & row.Item("Pid"), row.Item("title").ToString.Trim, 3)
                    End If
                End If
            End If
            i += 1
        Next

    End Sub

    Private Sub ListView1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ListView1.MouseDoubleClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim i As ListViewItem = ListView1.GetItemAt(e.X, e.Y)
            If Not i Is Nothing Then
                ' Only group items open on double-click. Mid strips the "G", so "G5" enters group
                ' "5".
                If i.Name.StartsWith("G") Then
                    EnterGroup(Mid(i.Name, 2))
                End If
            End If
        End If
    End Sub

    Private Sub ListView1_MouseDown(sender As Object, e As MouseEventArgs) Handles ListView1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim MyListViewItem As ListViewItem = ListView1.GetItemAt(e.X, e.Y)
            ' The context menu, which holds Rename, is attached only when a group item is
            ' right-clicked in group mode. Empty space and entry mode remove it.
            If CurrentGroup = "" Then
                If MyListViewItem Is Nothing Then
                    ListView1.ContextMenu = Nothing
                Else
                    ListView1.ContextMenu = ContextMenu1
                End If
            Else
                ListView1.ContextMenu = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets to group mode: hides the entry toolbar, allows renaming labels and clears
    ''' CurrentGroup so other handlers treat the view as the group list.
    ''' </summary>
    Public Sub LoadGroups()
        ToolStrip2.Visible = False
        ListView1.LabelEdit = True
        CurrentGroup = ""
        ListView1.Items.Clear()

        For Each row As DataRow In conax.GroupsPersons.Tables("Groups").Rows
            If row.Item("lang") IsNot DBNull.Value Then
                ListView1.Items.Add("G" & row.Item("Id"), row.Item("GroupName"), row.Item("lang"))
            Else
                ListView1.Items.Add("G" & row.Item("Id"), row.Item("GroupName"), 0)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Reloads the data, then redraws the mode the user was in, so deletes and dialogs do not throw
    ''' the view back to the group list.
    ''' </summary>
    Public Sub refreshnow()
        Call conax.RefreshData()
        If CurrentGroup <> "" Then
            EnterGroup(CurrentGroup)
        Else
            LoadGroups()
        End If
    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        LoadGroups()
    End Sub


    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        Dim MyFrmAddGroup As New FrmAddGroup
        MyFrmAddGroup.THECORE = Me
        MyFrmAddGroup.ShowDialog()

    End Sub

    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click
        ' In group mode, the group id comes from the selected item's key with its "G" removed. In
        ' entry mode, the id of the entered group is used, and no selection is needed.
        If CurrentGroup = "" And Not ListView1.SelectedItems.Count = 0 Then
            Dim MyFrmAddCode As New FrmAddCode
            MyFrmAddCode.THECORE = Me
            MyFrmAddCode.GroupID = Mid(ListView1.SelectedItems(0).Name, 2)
            MyFrmAddCode.ShowDialog()
        ElseIf Not CurrentGroup = "" Then
            Dim MyFrmAddCode As New FrmAddCode
            MyFrmAddCode.THECORE = Me
            MyFrmAddCode.GroupID = CurrentGroup
            MyFrmAddCode.ShowDialog()
        Else
            MsgBox("Select Group Please", MsgBoxStyle.Information, "Sure")
        End If

    End Sub
    Private Sub ListView1_AfterLabelEdit(sender As System.Object, e As System.Windows.Forms.LabelEditEventArgs) Handles ListView1.AfterLabelEdit
        ' Label is Nothing when the edit is cancelled or leaves the text unchanged, so nothing is
        ' written.
        If e.Label Is Nothing Then Exit Sub

        Dim cmd As New OleDbCommand
        cmd.CommandType = CommandType.Text
        cmd.Connection = conax.con
        ' OleDb matches parameters by position, not by name, so these must be added in the same
        ' order zGroupName and zID appear in the SQL text.
        cmd.Parameters.Add(cmd.CreateParameter).ParameterName = "zGroupName"
        cmd.Parameters.Add(cmd.CreateParameter).ParameterName = "zID"
        cmd.CommandText = "UPDATE Groups set [GroupName] = zGroupName where [ID]=zID"
        cmd.Parameters("zGroupName").Value = e.Label
        ' The edited item's key, "G<Id>", gives the group Id, whether the edit began from Rename or
        ' on the label itself.
        cmd.Parameters("zID").Value = CInt(Mid(ListView1.Items(e.Item).Name, 2))
        ' The connection is shared through conax, so it is opened only if closed and is closed
        ' again after the command runs.
        If conax.con.State = ConnectionState.Closed Then
            conax.con.Open()
        End If
        ' The ListView keeps the new label after this handler returns, so the list is not reloaded
        ' here.
        cmd.ExecuteNonQuery()
        conax.con.Close()

    End Sub

    Private Sub MenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem3.Click
        ListView1.SelectedItems(0).BeginEdit()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Private Sub ToolStripButton4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton4.Click
        If Not ListView1.SelectedItems.Count = 0 Then
            If ListView1.SelectedItems(0).Name.StartsWith("G") Then
                Dim cmd As New OleDbCommand
                cmd.CommandType = CommandType.Text
                cmd.Connection = conax.con
                ' Only the Groups row is deleted. This command leaves alone any Codes rows that
                ' carry this group's Id.
                cmd.CommandText = "Delete from Groups where [ID]=zID"
                cmd.Parameters.AddWithValue("zID", CInt(Mid(ListView1.SelectedItems(0).Name, 2)))
                If conax.con.State = ConnectionState.Closed Then
                    conax.con.Open()
                End If
                cmd.ExecuteNonQuery()
                conax.con.Close()
                refreshnow()
            Else
                MsgBox("Select Group not Codes Please", MsgBoxStyle.Information, "Sure")
            End If
        Else
            MsgBox("Select Group Please", MsgBoxStyle.Information, "Sure")
        End If
    End Sub

    Private Sub ToolStripButton5_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton5.Click

        If Not ListView1.SelectedItems.Count = 0 Then
            If ListView1.SelectedItems(0).Name.StartsWith("P") Then
                ' Stripping "P" and splitting on "_" takes the Pid: "P2_17" becomes "2_17", and
                ' part 1 is "17".
                Dim pid As String = Split(Mid(ListView1.SelectedItems(0).Name, 2), "_")(1)
                Dim cmd As New OleDbCommand
                cmd.CommandType = CommandType.Text
                cmd.Connection = conax.con
                cmd.CommandText = "Delete from Codes where [PID]=zPID"
                cmd.Parameters.AddWithValue("zPID", CInt(pid))
                If conax.con.State = ConnectionState.Closed Then
                    conax.con.Open()
                End If
                cmd.ExecuteNonQuery()
                conax.con.Close()
                refreshnow()
            Else
                MsgBox("Select Codes not Group Please", MsgBoxStyle.Information, "Sure")
            End If
        Else
            MsgBox("Select Codes Please", MsgBoxStyle.Information, "Sure")
        End If
    End Sub

    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count <> 0 Then
            If ListView1.SelectedItems(0).Name.StartsWith("P") Then
                Dim info As New FrmCCode
                ' PID receives the key without its "P", for example "2_17", with the row index
                ' still in front.
                info.PID = Mid(ListView1.SelectedItems(0).Name, 2)
                info.Text = "info"
                ' The dialog opens read-only: the language choices and its toolbar button are
                ' hidden, and the text fields cannot be edited.
                info.RadioButton1.Visible = False
                info.RadioButton2.Visible = False
                info.RadioButton3.Visible = False
                info.TextBox1.ReadOnly = True
                info.TextBox2.ReadOnly = True
                info.FastColoredTextBox1.ReadOnly = True
                info.ToolStripButton1.Visible = False
                info.ToolStripSeparator1.Visible = False
                info.Size = New Size(520, 400)
                info.ShowDialog()
            Else

            End If
        End If
    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click

        If Not ListView1.SelectedItems.Count = 0 Then
            If ListView1.SelectedItems(0).Name.StartsWith("P") Then
                Dim s As New FrmCCode
                s.THECORE = Me
                ' The key is passed the same way as for the read-only view, for example "2_17".
                s.PID = Mid(ListView1.SelectedItems(0).Name, 2)
                ' Subtracting 3 from the image index gives lang back: 0 checks RadioButton2, 1
                ' checks RadioButton3 and 2 checks RadioButton1. Any other value leaves every
                ' option unchecked.
                Select Case (ListView1.SelectedItems(0).ImageIndex - 3)
                    Case 0
                        s.RadioButton2.Checked = True
                    Case 1
                        s.RadioButton3.Checked = True
                    Case 2
                        s.RadioButton1.Checked = True
                End Select

                s.ShowDialog()
            Else
                MsgBox("Select Code not Group Please", MsgBoxStyle.Information, "Sure")
            End If
        Else
            MsgBox("Select Code Please", MsgBoxStyle.Information, "Sure")
        End If
    End Sub
End Class
