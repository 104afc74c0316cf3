Imports System.Text
Public Class Gomma

    'EVENTO USERCONTROL DEFAULT
    Public Event Changed(ByVal e As String)

    'DESTINATION DATA OF THE USERCONTROL
    Private _data As String
    Public Property DATA() As Object
        Get
            Return _data
        End Get
        Set(ByVal value As Object)
            _data = value
            'Setting value rise change event
            RaiseEvent Changed(_data)

        End Set
    End Property


    WithEvents Programming As New LangGomma


    Private Sub VistaButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton1.Click
        Programming.DATA = DATA
        Programming.PrepareCode(FastColoredTextBox1.Text, ProgressBar1)
        DATA = Programming.DATA
    End Sub

    Private Sub FastColoredTextBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FastColoredTextBox2.Load

    End Sub

    Private Sub VistaButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton2.Click
        Dim vb As New CVB
        DATA = vb.Eval2(FastColoredTextBox2.Text)
    End Sub

    Private Sub VistaButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton3.Click
        FrmCoden.Show(Me)
    End Sub

    Private Sub Programming_Changed(ByVal e As String) Handles Programming.Changed
        DATA = e
    End Sub

    Private Sub OpenFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFileToolStripMenuItem.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        FastColoredTextBox1.Text = My.Computer.FileSystem.ReadAllText(OpenFileDialog1.FileName, Encoding.Default)
        SaveFileDialog1.FileName = OpenFileDialog1.FileName
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        FastColoredTextBox1.Copy()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        FastColoredTextBox1.Cut()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        FastColoredTextBox1.Paste()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        FastColoredTextBox1.SelectAll()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If OpenFileDialog1.FileName <> "" Then
            My.Computer.FileSystem.WriteAllText(OpenFileDialog1.FileName, FastColoredTextBox1.Text, False, Encoding.Default)
        Else
            SaveAsToolStripMenuItem_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        If OpenFileDialog1.FileName <> "" Then SaveFileDialog1.FileName = OpenFileDialog1.FileName
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        OpenFileDialog1.FileName = SaveFileDialog1.FileName

        My.Computer.FileSystem.WriteAllText(OpenFileDialog1.FileName, FastColoredTextBox1.Text, False, Encoding.Default)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub

    Private Sub Gomma_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim Files As System.Collections.ObjectModel.ReadOnlyCollection(Of String)

            With My.Computer.FileSystem
                Files = .FindInFiles(.GetParentPath(System.Windows.Forms.Application.ExecutablePath) & "\Gomma Simples", "", True, FileIO.SearchOption.SearchAllSubDirectories, "*.txt")
            End With
            TreeView1.Nodes.Add(Slash(My.Application.Info.DirectoryPath & "\Gomma Simples\"), "Gomma Simples")

            For Each file As String In Files
                Dim z1 As String = Replace(My.Computer.FileSystem.GetParentPath(file), "/", "\")
                Dim NOME As String = My.Computer.FileSystem.GetName(file)
                If TreeView1.Nodes.Find(Slash(z1), True).Length = 0 Then
                    FolderNode(TreeView1, RemoveRightarray(z1, "\")).Nodes.Add(Slash(z1), Split(z1, "\")(UBound(Split(z1, "\"))))
                End If
                TreeView1.Nodes.Find(Slash(z1), True)(0).Nodes.Add(file, Replace(Replace(NOME, ".txt", "", 1, -1, CompareMethod.Text), ".gmm", "", 1, -1, CompareMethod.Text))
            Next

            With My.Computer.FileSystem
                Files = .FindInFiles(.GetParentPath(System.Windows.Forms.Application.ExecutablePath) & "\Gomma Simples", "", True, FileIO.SearchOption.SearchAllSubDirectories, "*.gmm")
            End With

            For Each file As String In Files
                Dim z1 As String = Replace(My.Computer.FileSystem.GetParentPath(file), "/", "\")
                Dim NOME As String = My.Computer.FileSystem.GetName(file)
                If TreeView1.Nodes.Find(Slash(z1), True).Length = 0 Then
                    FolderNode(TreeView1, RemoveRightarray(z1, "\")).Nodes.Add(Slash(z1), Split(z1, "\")(UBound(Split(z1, "\"))))
                End If
                TreeView1.Nodes.Find(Slash(z1), True)(0).Nodes.Add(file, Replace(Replace(NOME, ".txt", "", 1, -1, CompareMethod.Text), ".gmm", "", 1, -1, CompareMethod.Text))
            Next

        Catch ex As Exception

        End Try


        Try
            Dim Files As System.Collections.ObjectModel.ReadOnlyCollection(Of String)

            With My.Computer.FileSystem
                Files = .FindInFiles(.GetParentPath(System.Windows.Forms.Application.ExecutablePath) & "\VB", "", True, FileIO.SearchOption.SearchAllSubDirectories, "*.txt")
            End With
            TreeView2.Nodes.Add(Slash(My.Application.Info.DirectoryPath & "\VB\"), "Visual Basic")

            For Each file As String In Files
                Dim z1 As String = Replace(My.Computer.FileSystem.GetParentPath(file), "/", "\")
                Dim NOME As String = My.Computer.FileSystem.GetName(file)
                If TreeView2.Nodes.Find(Slash(z1), True).Length = 0 Then
                    FolderNode(TreeView2, RemoveRightarray(z1, "\")).Nodes.Add(Slash(z1), Split(z1, "\")(UBound(Split(z1, "\"))))
                End If
                TreeView2.Nodes.Find(Slash(z1), True)(0).Nodes.Add(file, Replace(Replace(NOME, ".txt", "", 1, -1, CompareMethod.Text), ".vb", "", 1, -1, CompareMethod.Text))
            Next

            With My.Computer.FileSystem
                Files = .FindInFiles(.GetParentPath(System.Windows.Forms.Application.ExecutablePath) & "\VB", "", True, FileIO.SearchOption.SearchAllSubDirectories, "*.vb")
            End With

            For Each file As String In Files
                Dim z1 As String = Replace(My.Computer.FileSystem.GetParentPath(file), "/", "\")
                Dim NOME As String = My.Computer.FileSystem.GetName(file)
                If TreeView2.Nodes.Find(Slash(z1), True).Length = 0 Then
                    FolderNode(TreeView2, RemoveRightarray(z1, "\")).Nodes.Add(Slash(z1), Split(z1, "\")(UBound(Split(z1, "\"))))
                End If
                TreeView2.Nodes.Find(Slash(z1), True)(0).Nodes.Add(file, Replace(Replace(NOME, ".txt", "", 1, -1, CompareMethod.Text), ".vb", "", 1, -1, CompareMethod.Text))
            Next

        Catch ex As Exception

        End Try

        Try
            Dim Files As System.Collections.ObjectModel.ReadOnlyCollection(Of String)

            With My.Computer.FileSystem
                Files = .FindInFiles(.GetParentPath(System.Windows.Forms.Application.ExecutablePath) & "\cs", "", True, FileIO.SearchOption.SearchAllSubDirectories, "*.txt")
            End With
            TreeView3.Nodes.Add(Slash(My.Application.Info.DirectoryPath & "\cs\"), "C Sharp")

            For Each file As String In Files
                Dim z1 As String = Replace(My.Computer.FileSystem.GetParentPath(file), "/", "\")
                Dim NOME As String = My.Computer.FileSystem.GetName(file)
                If TreeView3.Nodes.Find(Slash(z1), True).Length = 0 Then
                    FolderNode(TreeView3, RemoveRightarray(z1, "\")).Nodes.Add(Slash(z1), Split(z1, "\")(UBound(Split(z1, "\"))))
                End If
                TreeView3.Nodes.Find(Slash(z1), True)(0).Nodes.Add(file, Replace(Replace(NOME, ".txt", "", 1, -1, CompareMethod.Text), ".cs", "", 1, -1, CompareMethod.Text))
            Next

            With My.Computer.FileSystem
                Files = .FindInFiles(.GetParentPath(System.Windows.Forms.Application.ExecutablePath) & "\cs", "", True, FileIO.SearchOption.SearchAllSubDirectories, "*.cs")
            End With

            For Each file As String In Files
                Dim z1 As String = Replace(My.Computer.FileSystem.GetParentPath(file), "/", "\")
                Dim NOME As String = My.Computer.FileSystem.GetName(file)
                If TreeView3.Nodes.Find(Slash(z1), True).Length = 0 Then
                    FolderNode(TreeView3, RemoveRightarray(z1, "\")).Nodes.Add(Slash(z1), Split(z1, "\")(UBound(Split(z1, "\"))))
                End If
                TreeView3.Nodes.Find(Slash(z1), True)(0).Nodes.Add(file, Replace(Replace(NOME, ".txt", "", 1, -1, CompareMethod.Text), ".cs", "", 1, -1, CompareMethod.Text))
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The node of folder z1, added first under its own parent's node when the folder holds no
    ''' files itself and so has none yet.
    ''' </summary>
    Private Function FolderNode(ByVal tree As TreeView, ByVal z1 As String) As TreeNode
        If tree.Nodes.Find(Slash(z1), True).Length = 0 AndAlso z1.Contains("\") Then
            FolderNode(tree, RemoveRightarray(z1, "\")).Nodes.Add(Slash(z1), Split(z1, "\")(UBound(Split(z1, "\"))))
        End If
        Return tree.Nodes.Find(Slash(z1), True)(0)
    End Function

    Public Function Slash(ByVal ff As Object) As String
        ' Node keys take "\" on every system (parent paths found on disk are turned the same way),
        ' so a folder's key matches the key its files look up.
        ff = Replace(ff, "/", "\")
        If Strings.Right(ff, 1) = "\" Then
            Return ff
        Else
            Return ff & "\"
        End If
    End Function

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect, TreeView2.AfterSelect, TreeView3.AfterSelect
        ' Each tree loads into the editor of its own tab.
        Dim box = If(sender Is TreeView2, FastColoredTextBox2, If(sender Is TreeView3, FastColoredTextBox3, FastColoredTextBox1))
        Try
            If My.Computer.FileSystem.FileExists(e.Node.Name) = True Then
                box.Text = My.Computer.FileSystem.ReadAllText(e.Node.Name, Encoding.Default)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub VistaButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton5.Click
        Dim EC As New cCSharpEvalProvider
        DATA = EC.Eval(FastColoredTextBox3.Text)
    End Sub

    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click

    End Sub
End Class
