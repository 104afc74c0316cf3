' Finds files under a folder whose names match patterns, optionally keeps only files whose text
' contains a given string, and hands the joined paths to DATA. The click handler copies the three
' inputs into fields and starts BackgroundWorker1. DoWork runs SearchFile once per ';'-separated
' pattern, which recursively fills the shared tempaz list, then filters that list into e.Result.
' On completion, DATA receives the result, which raises Changed, and the button is re-enabled.
Imports System.IO

Public Class Searcher

#Region "Properties"
    Private _data As String
    Property DATA()
        Set(ByVal value)
            _data = value
            ' Every assignment raises Changed with the new value, even when the value is
            ' unchanged.
            RaiseEvent Changed(_data)
        End Set
        Get
            Return _data
        End Get
    End Property
    Public Event Changed(ByVal e As String)
#End Region

    Public Delegate Sub SetLabelText_Delegate(ByVal Label As Label, ByVal text As String)
    Private Sub SetLabelText_ThreadSafe(ByVal Label As Label, ByVal text As String)
        ' Called from the worker thread, this re-enters itself through the form's Invoke so the
        ' Text assignment runs on the UI thread.
        If Label.InvokeRequired Then
            Dim MyDelegate As New SetLabelText_Delegate(AddressOf SetLabelText_ThreadSafe)
            Me.Invoke(MyDelegate, New Object() {Label, text})
        Else
            Label.Text = text
        End If
    End Sub

    Private Inx As String
    Private Inx2 As String
    Private Inx3 As String
    Private Sub VistaButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton1.Click

        ' The inputs are copied into fields before the worker starts, so DoWork reads them without
        ' touching controls from its own thread.
        Inx = txtInput.Text
        Inx2 = TextBox3.Text
        Inx3 = TextBox4.Text
        tempaz.Clear()
        VistaButton1.Enabled = False
        BackgroundWorker1.RunWorkerAsync()

    End Sub
    Private tempaz As New List(Of String)
    Private Sub SearchFile(ByVal SearchDir As DirectoryInfo, ByVal searchFileName As String)
        Dim tempfyl As String
        For Each tempfyl In Split(searchFileName, ";")
            Dim EachFile As FileInfo
            For Each EachFile In SearchDir.GetFiles(tempfyl, SearchOption.TopDirectoryOnly)
                tempaz.Add(EachFile.FullName)
            Next EachFile
            ' Shows the running count of found paths after each pattern in the current folder.
            SetLabelText_ThreadSafe(Label4, tempaz.Count)
        Next tempfyl
        'then scan every Directory it contains in the SearchDir directory
        Dim SubDir As DirectoryInfo
        For Each SubDir In SearchDir.GetDirectories("*")
            ' A subfolder that cannot be listed is passed over, and the search goes on.
            Try
                SearchFile(SubDir, searchFileName)
            Catch ex As UnauthorizedAccessException
            Catch ex As IOException
            End Try
        Next SubDir
    End Sub
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim tempfyl As String
        For Each tempfyl In Split(Inx2, ";")
            ' Any other exception, such as a search folder that cannot be listed, silently ends the
            ' current pattern. Paths already added to e.Result stay, and the next pattern still runs.
            Try
                ' tempaz is shared with SearchFile, so each pattern starts from an empty list.
                tempaz.Clear()
                SearchFile(New DirectoryInfo(Inx), tempfyl)
                For i As Long = 0 To tempaz.Count - 1
                    If Inx3 <> "" Then
                        ' A file that cannot be read is passed over, and the search goes on.
                        Try
                            ' Reads the whole file in the system default encoding, and Contains
                            ' matches case-sensitively.
                            If System.IO.File.ReadAllText(tempaz(i), System.Text.Encoding.Default).Contains(Inx3) = True Then
                                e.Result &= (vbNewLine & tempaz(i))
                            End If
                        Catch ex As UnauthorizedAccessException
                        Catch ex As IOException
                        End Try
                    Else
                        e.Result &= (vbNewLine & tempaz(i))
                    End If
                    ' Example: with 5 files, i = 2 gives 2 / 4 * 100 = 50 percent.
                    BackgroundWorker1.ReportProgress(((i / (tempaz.Count - 1)) * 100))
                Next i
            Catch ex As Exception

            End Try
        Next tempfyl
    End Sub
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Each path was prefixed with vbNewLine (two characters), so Mid from position 3 drops the
        ' leading line break.
        DATA = Mid(e.Result, 3)
        VistaButton1.Enabled = True
    End Sub
End Class
