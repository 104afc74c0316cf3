Imports System.Net
Imports System.Threading

''' <summary>
''' Extra and Files bands: DownloaderZ, Extract Links, SearchFile, Number Convertor, Format Number
''' and Clock, each started from its nav button. Web pages come from a server on 127.0.0.1 that
''' each test starts itself. The folder and file dialogs a job asks for are answered in the dialog.
''' </summary>
Public Class ExtraBandTests

    ''' <summary>Serves the given bodies by path on a free port of 127.0.0.1; any other path is 404.</summary>
    Private Class Server
        Implements IDisposable
        Public ReadOnly Root As String
        Public ReadOnly Asked As New List(Of String)
        ''' <summary>Answers wait while this is reset.</summary>
        Public ReadOnly Gate As New ManualResetEvent(True)
        Private ReadOnly listener As New HttpListener()

        Public Sub New(pages As Dictionary(Of String, String))
            Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
            probe.Start()
            Root = "http://127.0.0.1:" & DirectCast(probe.LocalEndpoint, IPEndPoint).Port & "/"
            probe.Stop()
            listener.Prefixes.Add(Root)
            listener.Start()
            Dim serve As New Thread(
                Sub()
                    Try
                        While True
                            Dim c = listener.GetContext()
                            Dim body As String = Nothing
                            SyncLock Asked
                                Asked.Add(c.Request.Url.AbsolutePath)
                            End SyncLock
                            c.Response.StatusCode = If(pages.TryGetValue(c.Request.Url.AbsolutePath, body), 200, 404)
                            Gate.WaitOne()
                            Dim bytes = Text.Encoding.UTF8.GetBytes(If(body, ""))
                            c.Response.ContentLength64 = bytes.Length
                            c.Response.OutputStream.Write(bytes, 0, bytes.Length)
                            c.Response.Close()
                        End While
                    Catch
                    End Try
                End Sub) With {.IsBackground = True}
            serve.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            listener.Close()
        End Sub
    End Class

    ''' <summary>Pumps the message loop, where the workers report, until done holds (30 s at most).</summary>
    Private Shared Sub WaitFor(done As Func(Of Boolean))
        Dim watch = Diagnostics.Stopwatch.StartNew()
        While Not done() AndAlso watch.Elapsed.TotalSeconds < 30
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Assert.True(done())
    End Sub

    ''' <summary>Types the links into the editor, then starts DownloaderZ on a new folder chosen in its dialog.</summary>
    Private Shared Function DownloadAll(f As SelteMex.Frmmain, wait As Boolean, ParamArray lines() As String) As String
        Dim dir = TempFolder()
        Click(f.VistaButton33)
        Type(f.WStext, String.Join(vbCrLf, lines))
        Dim d = f.Cdownloadz1
        ' The folder dialog opens on the new folder, and OK chooses it.
        d.FolderBrowserDialog1.SelectedPath = dir
        ClickAnsweringFileDialog(d.VistaButton1)
        If wait Then WaitFor(Function() Not d.BackgroundWorker1.IsBusy)
        Return dir
    End Function

    <Fact>
    Sub DownloaderZSavesEveryLinkWithBarAndSize()
        Dim big As New String("x"c, 20000)
        Using srv As New Server(New Dictionary(Of String, String) From {{"/a.txt", "alpha"}, {"/big.bin", big}}), f = NewMain()
            Dim dir = DownloadAll(f, True, srv.Root & "a.txt", srv.Root & "big.bin")
            Assert.Equal("alpha", File.ReadAllText(Path.Combine(dir, "a.txt")))
            Assert.Equal(big, File.ReadAllText(Path.Combine(dir, "big.bin")))
            Assert.Equal(20000, f.Cdownloadz1.ProgressBar1.Maximum)
            Assert.Equal(20000, f.Cdownloadz1.ProgressBar1.Value)
            Assert.Equal("19.53 KB / 19.53 KB", f.Cdownloadz1.Label3.Text)
        End Using
    End Sub

    <Fact>
    Sub DownloaderZSkipsBlankAndFolderLinesAndGoesPastAFailingLink()
        Using srv As New Server(New Dictionary(Of String, String) From {{"/a.txt", "alpha"}, {"/empty.txt", ""}}), f = NewMain()
            Dim dir = DownloadAll(f, True, "", srv.Root & "missing.txt", srv.Root & "sub/", "  ", srv.Root & "a.txt", srv.Root & "empty.txt")
            Assert.Equal({"/missing.txt", "/a.txt", "/empty.txt"}, srv.Asked)
            Assert.Equal({"a.txt", "empty.txt"}, Directory.GetFiles(dir).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n).ToArray())
            Assert.Equal("alpha", File.ReadAllText(Path.Combine(dir, "a.txt")))
            ' An empty last file: no bytes come, so the size report alone sets the bar and label.
            Assert.Equal(0, f.Cdownloadz1.ProgressBar1.Maximum)
            Assert.Equal("0 bytes / 0 bytes", f.Cdownloadz1.Label3.Text)
        End Using
    End Sub

    <Fact>
    Sub DownloaderZAsksNothingWhileItIsStillDownloading()
        Using srv As New Server(New Dictionary(Of String, String) From {{"/a.txt", "alpha"}}), f = NewMain()
            srv.Gate.Reset()
            Dim dir = DownloadAll(f, False, srv.Root & "a.txt")
            ' A folder dialog the second click opens is noted and closed, so the test cannot hang.
            Dim asked = False
            Using t As New Windows.Forms.Timer With {.Interval = 1000}
                AddHandler t.Tick, Sub()
                                       For Each w In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot f).ToArray()
                                           asked = True
                                           w.Close()
                                       Next
                                   End Sub
                t.Start()
                Click(f.Cdownloadz1.VistaButton1)
            End Using
            srv.Gate.Set()
            WaitFor(Function() Not f.Cdownloadz1.BackgroundWorker1.IsBusy)
            Assert.False(asked)
            Assert.Equal("alpha", File.ReadAllText(Path.Combine(dir, "a.txt")))
        End Using
    End Sub

    <Fact>
    Sub ExtractLinksListsThePageLinksMadeAbsolute()
        Dim pages As New Dictionary(Of String, String)
        Using srv As New Server(pages), f = NewMain()
            Dim r = srv.Root
            pages("/dir/page.html") = "<html><head><link rel=""stylesheet"" href=""s.css""><script src=""" & r & "js/j.js""></script></head><body>" &
                "<a href=""a.txt"">A</a> <a class='x' href='/top.html'>Top</a> <a href=""../up/b.txt"">B</a> <a href=""" & r.Substring(5) & "o.txt"">O</a> <a href=""a.txt"">again</a><img src=""i.png""></body></html>"
            Click(f.VistaButton34)
            Type(f.WStext, "links:")
            f.CExtractLink1.TextBox1.Text = r & "dir/page.html"
            Click(f.CExtractLink1.VistaButton1)
            Dim listed = String.Join(vbCrLf, "links:", r & "dir/a.txt", r & "top.html", r & "up/b.txt", r & "o.txt", r & "dir/i.png", r & "js/j.js", r & "dir/s.css")
            Assert.Equal(listed, f.WStext.Text)
            ' A page that cannot be had adds nothing.
            f.CExtractLink1.TextBox1.Text = r & "gone.html"
            Click(f.CExtractLink1.VistaButton1)
            Assert.Equal(listed, f.WStext.Text)
        End Using
    End Sub

    <Fact>
    Sub ExtractAllLinksCrawlsFoldersIntoTheFilePastAFailingOne()
        Dim pages As New Dictionary(Of String, String) From {
            {"/", "<a href=""sub/"">sub</a> <a href=""gone/"">gone</a> <a href=""a.txt"">a</a> <a href=""?C=N;O=D"">Name</a>"},
            {"/sub/", "<a href=""b.txt"">b</a> <a href=""/a.txt"">a</a>"}}
        Using srv As New Server(pages), f = NewMain()
            Dim r = srv.Root
            Dim target = Path.Combine(TempFolder(), "links.txt")
            Click(f.VistaButton34)
            Dim x = f.CExtractLink1
            x.TextBox1.Text = r
            ' The server holds its answers until the button is seen disabled for the run.
            srv.Gate.Reset()
            ClickAnsweringFileDialog(x.VistaButton2, target)
            Assert.False(x.VistaButton2.Enabled)
            srv.Gate.Set()
            WaitFor(Function() x.VistaButton2.Enabled)
            Assert.Equal(String.Join(vbCrLf, "", r & "sub/", r & "sub/b.txt", r & "a.txt", r & "gone/"), File.ReadAllText(target))
            ' A second run into a new file writes every link again, and one inside an earlier link too.
            pages("/sub/") = "<a href=""b.txt.old"">old</a> " & pages("/sub/")
            Dim second = Path.Combine(TempFolder(), "links.txt")
            ClickAnsweringFileDialog(x.VistaButton2, second)
            WaitFor(Function() x.VistaButton2.Enabled)
            Assert.Equal(String.Join(vbCrLf, "", r & "sub/", r & "sub/b.txt.old", r & "sub/b.txt", r & "a.txt", r & "gone/"), File.ReadAllText(second))
        End Using
    End Sub

    <Fact>
    Sub SearchFileListsMatchingFilesWithAndWithoutText()
        Dim dir = TempFolder()
        Directory.CreateDirectory(Path.Combine(dir, "sub"))
        File.WriteAllText(Path.Combine(dir, "a.txt"), "has needle")
        File.WriteAllText(Path.Combine(dir, "b.txt"), "plain")
        File.WriteAllText(Path.Combine(dir, "sub", "c.log"), "needle too")
        File.WriteAllText(Path.Combine(dir, "sub", "d.dat"), "needle")
        Using f = NewMain()
            Click(f.VistaButton22)
            Dim s = f.Searcher1
            s.txtInput.Text = dir
            s.TextBox3.Text = "*.txt;*.log"
            s.TextBox4.Text = "needle"
            Click(s.VistaButton1)
            WaitFor(Function() s.VistaButton1.Enabled)
            Assert.Equal(Path.Combine(dir, "a.txt") & vbCrLf & Path.Combine(dir, "sub", "c.log"), f.WStext.Text)
            ' With no text to search, every file matching the patterns.
            s.TextBox4.Text = ""
            Click(s.VistaButton1)
            WaitFor(Function() s.VistaButton1.Enabled)
            Assert.Equal({"a.txt", "b.txt", "c.log"}, f.WStext.Text.Split({vbCrLf}, StringSplitOptions.None).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n).ToArray())
        End Using
    End Sub

    <Fact>
    Sub NumberConvertorConvertsBetweenTheChosenBases()
        Using f = NewMain()
            Click(f.VistaButton9)
            Dim c = f.Convertor1
            ' Binary to ternary is the default choice.
            c.TextBox1.Text = "1010"
            Click(c.VistaButton1)
            Assert.Equal("101", c.TextBox2.Text)
            c.TextBox1.Text = " 1010 "
            Click(c.VistaButton1)
            Assert.Equal("101", c.TextBox2.Text)
            Assert.Equal("", f.WStext.Text)
        End Using
    End Sub

    <Fact>
    Sub FormatNumberFormatsTheTypedNumberAndEveryNumericLine()
        Using f = NewMain()
            Click(f.VistaButton16)
            Dim n = f.Fnumber1
            n.TextBox25.Text = "1234567.891"
            Click(n.VistaButton1)
            Assert.Equal("1,234,568", n.TextBox27.Text)
            ' A number that is not numeric leaves the result as it was.
            n.TextBox25.Text = "12a"
            Click(n.VistaButton1)
            Assert.Equal("1,234,568", n.TextBox27.Text)
            n.TextBox25.Text = "1,234"
            Click(n.VistaButton1)
            Assert.Equal("1,234", n.TextBox27.Text)
            Type(f.WStext, "1234" & vbCrLf & "abc" & vbCrLf & " 5000000 " & vbCrLf & "2,500")
            Click(n.CommandLink1)
            Assert.Equal("1,234" & vbCrLf & "abc" & vbCrLf & "5,000,000" & vbCrLf & "2,500", f.WStext.Text)
        End Using
    End Sub

    <Fact>
    Sub ClockButtonShowsTheClock()
        Using f = NewMain()
            Click(f.VistaButton12)
            Assert.Equal(0, f.SplitContainer2.Panel1.Controls.GetChildIndex(f.VistaClock1))
        End Using
    End Sub
End Class
