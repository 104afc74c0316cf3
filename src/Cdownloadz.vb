Imports System.IO
Imports System.Net
Imports System.Web

Imports System.Threading

Public Class Cdownloadz
    Dim _data As String
    Public Event Changed(e As String)
    Dim fold As String
    Dim Alldoun As New List(Of WebClient)
    ' Bytes per step of the bar and of the reports: 1 unless the file is too big for an Integer.
    Dim unit As Long = 1
    Public Property DATA() As Object
        Get
            Return _data
        End Get
        Set(ByVal value As Object)
            _data = CStr(value)
            RaiseEvent Changed(_data)
        End Set
    End Property

    Private Sub VistaButton1_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton1.Click
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If
        ' With no links, nothing is asked or started.
        If DATA <> "" Then
            If Not FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                fold = FolderBrowserDialog1.SelectedPath()

                BackgroundWorker1.RunWorkerAsync(DATA)
            End If
        End If

    End Sub
    Private Sub BackgroundWorker1_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim links() As String = Split(DATA, vbCrLf)
        Dim i As Integer
        ' The array has one slot per line, and i counts only accepted links, so it cannot
        ' overflow.
        Dim Downloader(UBound(links)) As WebFileDownloader
        For Each singleURL As String In links
            ' Blank lines and links ending in "/" are skipped.
            If Not singleURL.Trim = "" And Not singleURL.EndsWith("/") Then
                Downloader(i) = New WebFileDownloader

                ' A failing link is swallowed so the rest still download.
                Try
                    AddHandler Downloader(i).FileDownloadSizeObtained, AddressOf _Downloader_FileDownloadSizeObtained
                    AddHandler Downloader(i).AmountDownloadedChanged, AddressOf _Downloader_AmountDownloadedChanged
                    Downloader(i).DownloadFileWithProgress(singleURL, fold.TrimEnd("\"c))
                Catch ex As Exception

                End Try

                i += 1


            End If
        Next
    End Sub
    Private Sub _Downloader_FileDownloadSizeObtained(ByVal iFileSize As Long)
        unit = iFileSize \ Integer.MaxValue + 1
        BackgroundWorker1.ReportProgress(0)
        ' The size travels as UserState with progress 0, so Value is already 0 when Maximum
        ' changes to the new file's size.
        BackgroundWorker1.ReportProgress(0, iFileSize \ unit)

    End Sub
    Function GetNameOfdownloadlink(ByRef URL As String)
        Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(URL)
        Dim response As System.Net.WebResponse = request.GetResponse()
        Dim name As Object = ""
        For i As Integer = 0 To response.Headers.Count - 1
            If response.Headers.Item(i).Contains("attachment") And Not response.Headers.Item(i).Equals("attachment") Then
                ' A quoted name is read between the quotes, an unquoted one from "=" to the next ";".
                name = If(response.Headers.Item(i).Contains(""""), response.Headers.Item(i).Split(""""c)(1), Split(response.Headers.Item(i), "=")(1).Split(";"c)(0).Trim)
            End If
        Next
        ' URL is passed ByRef and becomes the final address after redirects.
        URL = response.ResponseUri.AbsoluteUri
        response.Close()
        Return name
    End Function
    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' Only size reports carry a UserState; byte-count reports leave it empty.
        If IsNumeric(e.UserState) Then
            ProgressBar1.Maximum = e.UserState
        End If
        ' Value takes a count of units, not a percentage, so it must stay within the Maximum set from
        ' the file size.
        ProgressBar1.Value = e.ProgressPercentage
        Label3.Text = WebFileDownloader.FormatFileSize(e.ProgressPercentage * unit) & " / " & WebFileDownloader.FormatFileSize(ProgressBar1.Maximum * unit)

    End Sub
    Private Sub _Downloader_AmountDownloadedChanged(ByVal sender As Object, ByVal iNewProgress As Long)
        ' this is how we notify the BackgroundWorker of the progress
        ' it's very important NOT to try and change the UI directly from this function, 
        ' you have to first call the UI thread through the backgroundworker

        BackgroundWorker1.ReportProgress(iNewProgress \ unit)

    End Sub
End Class
