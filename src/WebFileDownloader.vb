Imports System.IO
Imports System.Net

''' <summary>
''' Downloads one URL into a folder, under the file name the URL ends in, reporting the size first
''' and then the bytes received so far. DownloadFileWithProgress blocks until the file is saved and
''' throws when the download fails.
''' </summary>
Public Class WebFileDownloader
    Public Event FileDownloadSizeObtained(ByVal iFileSize As Long)
    Public Event AmountDownloadedChanged(ByVal sender As Object, ByVal iNewProgress As Long)

    Public Sub DownloadFileWithProgress(ByVal URL As String, ByVal Location As String)
        Dim request As WebRequest = WebRequest.Create(URL)
        Using response As WebResponse = request.GetResponse()
            RaiseEvent FileDownloadSizeObtained(response.ContentLength)
            Dim target As String = Path.Combine(Location, Path.GetFileName(New Uri(URL).LocalPath))
            Using source As Stream = response.GetResponseStream(), output As New FileStream(target, FileMode.Create)
                Dim buffer(8191) As Byte
                Dim total As Long
                Dim count As Integer = source.Read(buffer, 0, buffer.Length)
                While count > 0
                    output.Write(buffer, 0, count)
                    total += count
                    RaiseEvent AmountDownloadedChanged(Me, total)
                    count = source.Read(buffer, 0, buffer.Length)
                End While
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' A byte count in the largest unit that keeps it at 1 or more: 1536 gives "1.50 KB".
    ''' </summary>
    Public Shared Function FormatFileSize(ByVal Size As Long) As String
        Dim units() As String = {"bytes", "KB", "MB", "GB", "TB"}
        Dim value As Double = Size
        Dim unit As Integer
        While value >= 1024 AndAlso unit < units.Length - 1
            value /= 1024
            unit += 1
        End While
        Return If(unit = 0, Size & " bytes", value.ToString("0.00") & " " & units(unit))
    End Function
End Class
