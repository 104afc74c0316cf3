' Extracts links from the text box in one of two ways. The first button does it at once and
' appends each link to DATA, whose setter raises Changed with the whole text. The second button
' runs BackgroundWorker1 with the text and check box state. It appends each new reported link to
' the chosen file, then re-enables the button when done.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports FastColoredTextBoxNS
Imports System.Security.Permissions
Imports System.Security
Imports System.ComponentModel
Imports System.Resources
Partial Public Class CExtractLink
    Public Event Changed(ByVal e As String)
    ''' <summary>
    ''' Every assignment raises Changed, even when the value is unchanged.
    ''' </summary>
    Public Property DATA
        Get
            Return _data
        End Get
        Set(ByVal value)
            _data = value
            RaiseEvent Changed(_data)
        End Set
    End Property
    Private _data As String
    Private Sub VistaButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton1.Click
        ' A Nothing result from ExtractLinks becomes an empty list, so nothing is added.
        For Each it In If(ExtractLinks(TextBox1.Text), New List(Of String))
            ' Each link gets a leading line break, and Changed fires once per link.
            DATA = DATA & vbCrLf & it
        Next
    End Sub

    Private Sub VistaButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton2.Click
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        VistaButton2.Enabled = False
        ' The worker gets the address and the check as they are now, not the controls themselves.
        BackgroundWorker1.RunWorkerAsync(New Object() {TextBox1.Text, CheckBox1.Checked})
        ProgressIndicator1.AutoStart = True
        AllEntered.Clear()
        DATAS = ""
    End Sub
    Dim DATAS As String
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' The arguments arrive in the order VistaButton2_Click packed them: the text first, then
        ' the check state.
        ExtractAllLinks(Me, e.Argument(0), e.Argument(1), Nothing)


    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged


        ' Skips a link already written in this run: DATAS holds each one on its own line and is
        ' emptied when a run starts.
        If String.IsNullOrEmpty(DATAS) = False AndAlso (DATAS & vbCrLf).Contains(vbCrLf & e.UserState & vbCrLf) = True Then
            Exit Sub
        End If
        ' With DATAS as vbCrLf & "a", a repeated "a" matches vbCrLf & "a" & vbCrLf above and
        ' exits.
        DATAS = DATAS & vbCrLf & e.UserState
        ' Appends to the file and keeps its earlier content.
        My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, vbCrLf & e.UserState, True)
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ProgressIndicator1.AutoStart = False
        VistaButton2.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Resetting at 100 before the increment cycles the percentage through 1 to 100.
        If ProgressIndicator1.Percentage = 100 Then
            ProgressIndicator1.Percentage = 0
        End If

        ProgressIndicator1.Percentage += 1
    End Sub
End Class
