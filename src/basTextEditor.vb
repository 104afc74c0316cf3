Imports System.Text
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Net

Module basTextEditor
    ''' <summary>
    ''' Every folder or forum URL that ExtractAllLinks descends into is added here before the
    ''' recursion, across all of its calls. This stops a crawl from re-entering a page or looping on
    ''' links that point back. Nothing in this module clears the list, so a second crawl in the same
    ''' process skips folders an earlier crawl already entered.
    ''' </summary>
    Public AllEntered As New List(Of String)
    ''' <summary>
    ''' Returns element i of splitted, and options decides what an index past the end gives: 0
    ''' returns an empty string, 1 retries one index lower with option 0, and 2 returns the last
    ''' element. For {"a","b"}, i=2 with option 1 gives "b", while i=5 with option 1 gives "". A
    ''' negative index falls through to Return 0, which the String return type turns into "0".
    ''' </summary>
    Private Function checkbound(ByVal splitted() As String, ByVal i As Long, Optional ByVal options As Integer = 0) As String
        If UBound(splitted) < i Then
            If options = 0 Then
                Return ""
            ElseIf options = 1 Then
                Return checkbound(splitted, i - 1, 0)
            ElseIf options = 2 Then
                Return splitted(UBound(splitted))
            End If
        ElseIf i >= 0 Then
            Return splitted(i)
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Replaces every occurrence and compares case-sensitively; ReplaceFirstText below stops after
    ''' one match and ignores case.
    ''' </summary>
    Function ReplaceTextBin(ByVal TextA As String, ByVal oldvalue As String, ByVal newvalue As String)
        Return Replace(TextA, oldvalue, newvalue, , , CompareMethod.Binary)
    End Function
    ''' <summary>
    ''' Rebuilds the text line by line and puts c in place of each whole line that contains b
    ''' anywhere. The parameters are untyped, so they are bound late. InStr follows the project's
    ''' Option Compare setting, which decides whether letter case counts. Any exception returns a
    ''' unchanged.
    ''' </summary>
    Function ReplaceLinethatexists(ByVal a, ByVal b, ByVal c) As String
        Try
            Dim MStr As String = ""
            Dim TextSplit() As String = Split(a, vbNewLine)
            For i As Long = LBound(TextSplit) To UBound(TextSplit)
                If InStr(TextSplit(i), b) Then
                    MStr &= c & vbNewLine
                Else
                    MStr &= TextSplit(i) & vbNewLine
                End If
            Next
            ' Each line, the last included, was followed by CR LF, so cutting two characters
            ' removes only the final break.
            MStr = Mid(MStr, 1, MStr.Length - 2)
            Return MStr
        Catch ex As Exception
            Return a
        End Try
    End Function
    ''' <summary>
    ''' Treats b and c as parallel lists of lines and replaces each line of b with the line of c at
    ''' the same position, over the whole text and in order. The replacements run one after another,
    ''' so a later pair can act on an earlier result: with b "x" CR LF "y" and c "y" CR LF "z", the
    ''' text "x" becomes "y" and then "z". Unequal line counts return a untouched.
    ''' </summary>
    Function ReplaceP(ByVal a, ByVal b, ByVal c) As String
        If UBound(Split(b, vbNewLine)) = UBound(Split(c, vbNewLine)) Then
            Dim MStr As String = a
            Dim SplitB() As String = Split(b, vbNewLine)
            Dim SplitC() As String = Split(c, vbNewLine)
            For i As Long = LBound(SplitB) To UBound(SplitB)
                MStr = Replace(MStr, SplitB(i), SplitC(i))
            Next
            Return MStr
        Else
            Return a
        End If
    End Function

    ''' <summary>
    ''' Decodes HexText with its spaces removed through hex2ascii and puts the resulting characters
    ''' in front of every line that holds more than spaces; blank lines keep their place untouched.
    ''' With HexText "41 42", each non-blank line gains "AB" in front. A blank expression or a blank
    ''' HexText returns expression as given.
    ''' </summary>
    Function SetLeft_lbylHEX(ByVal expression As String, ByVal HexText As String) As String
        Dim result As String = ""
        If Trim(expression) = "" Then
            result = expression
        ElseIf Trim(HexText) = "" Then
            result = expression
        Else
            Dim value As String = hex2ascii(Replace(HexText, " ", ""))
            Dim b() As String = Split(expression, vbNewLine)
            For a As Integer = LBound(b) To UBound(b)
                If Trim(b(a)) = "" Then
                Else
                    b(a) = value & b(a)
                End If
            Next
            result = Join(b, vbNewLine)
        End If
        Return result
    End Function
    ''' <summary>
    ''' Crawls from url, reports each new link with ReportProgress on the caller's BackgroundWorker,
    ''' and recurses into folder-style links. Data only stops one link being reported twice within a
    ''' single call, while AllEntered stops recursion into any folder entered before. If
    ''' ExtractLinks returns Nothing because the download failed, the For Each throws, the empty
    ''' Catch swallows it, and that branch of the crawl ends quietly.
    ''' </summary>
    Public Sub ExtractAllLinks(Mex As CExtractLink, ByVal url As String, ByVal Forums As Boolean, Optional ByVal tol As Label = Nothing)
        Dim Data As New List(Of String)
        Try
            For Each ab As String In ExtractLinks(url)
                ' And binds tighter than Or, so this reads as (ends with a slash and is not the
                ' page itself) Or (Forums is set and the link names a showthread.php or
                ' forumdisplay.php page). In either case the link is one to descend into.
                If ab.EndsWith("/") And Not ab = url Or Forums And (ab.Contains("showthread.php") Or ab.Contains("forumdisplay.php")) Then
                    If AllEntered.Contains(ab) = False Then
                        AllEntered.Add(ab)
                        If Not Data.Contains(ab) Then
                            Mex.BackgroundWorker1.ReportProgress(0, ab)
                            Data.Add(ab)
                        End If
                        ' The recursive call passes Nothing for the label, so only links found on
                        ' the starting page update it.
                        ExtractAllLinks(Mex, ab, Forums, Nothing)
                    End If
                ElseIf Not ab.EndsWith("?C=N;O=D") And Not ab.EndsWith("?C=M;O=A") And Not ab.EndsWith("?C=S;O=A") And Not ab.EndsWith("?C=D;O=A") Then
                    If Not Data.Contains(ab) Then
                        Mex.BackgroundWorker1.ReportProgress(0, ab)
                        Data.Add(ab)
                    End If
                    If Not tol Is Nothing Then
                        tol.Text = ab
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Replaces line number b by c; b is counted from 1 and read with Val, so "3" and 3 both work.
    ''' When c is an array, its first element is used. A number outside 1 to the line count leaves
    ''' every line as it was, and any exception returns a.
    ''' </summary>
    Function SetLine(ByVal a, ByVal b, ByVal c) As String

        Try
            Dim MStr As String = ""
            Dim TextSplit() As String = Split(a, vbNewLine)
            For i As Long = LBound(TextSplit) To UBound(TextSplit)
                If Val(b) = i + 1 Then
                    If IsArray(c) Then
                        c = c(0)
                    End If
                    MStr &= c & vbNewLine
                Else
                    MStr &= TextSplit(i) & vbNewLine
                End If
            Next
            MStr = Mid(MStr, 1, MStr.Length - 2)
            Return MStr
        Catch ex As Exception
            Return a
        End Try
    End Function
    ''' <summary>
    ''' Adds each line to a clsTree with an empty second argument, empty and duplicate lines
    ''' included, and reads the sorted text back from sf after SortItems.
    ''' </summary>
    Function SortArray(ByVal TextA As String) As String
        Dim SplitTextA() As String = Split(TextA, vbNewLine)
        Dim clstree As New clsTree
        For i As Long = 0 To UBound(SplitTextA)
            clstree.AddItem(SplitTextA(i), "")
        Next
        Dim s() As String = {""}
        Dim sf() As String = {""}
        clstree.SortItems(False, sf, s)
        Dim MainStr As String = Join(sf, vbNewLine)
        MainStr = Mid(MainStr, 3)
        Return MainStr
    End Function
    Function ExtractAllLinksold(ByVal url As String, Optional ByVal tol As Label = Nothing) As List(Of String)
        Dim RuslArr As New List(Of String)
        Dim Data As New List(Of String)
        Try
            For Each ab As String In ExtractLinks(url)
                If ab.EndsWith("/") And Not ab = url And Not url.StartsWith(ab) Then
                    RuslArr.AddRange(ExtractAllLinksold(ab, Nothing))
                    RuslArr.Add(ab)
                ElseIf Not ab.EndsWith("?C=N;O=D") And Not ab.EndsWith("?C=M;O=A") And Not ab.EndsWith("?C=S;O=A") And Not ab.EndsWith("?C=D;O=A") Then
                    RuslArr.Add(ab)
                    If Not tol Is Nothing Then
                        tol.Text = ab
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
        ' Removes repeats and keeps the first-seen order, since recursion can collect the same
        ' link from several folders.
        For Each g As String In RuslArr
            If Not Data.Contains(g) Then
                Data.Add(g)
            End If
        Next
        Return Data
    End Function
    ''' <summary>
    ''' Downloads url as UTF-8 text and scans it with four regular expressions for anchors, images,
    ''' scripts and link tags, collecting only quoted href or src values. Each value goes through
    ''' furl, which resolves relative paths against url and drops repeats, so the list keeps
    ''' first-found order across all four passes. A failed download returns Nothing rather than an
    ''' empty list.
    ''' </summary>
    Function ExtractLinks(ByVal url As String) As List(Of String)
        Dim dtab As New DataTable
        'add 2 new columns to the table
        dtab.Columns.Add("LinkText")
        dtab.Columns.Add("LinkUrl")

        Dim wc As New WebClient
        wc.Encoding = System.Text.Encoding.UTF8
        Dim stBuffer As String

        Try
            stBuffer = wc.DownloadString(url)
        Catch ex As Exception
            Return Nothing
        End Try

        Dim m As System.Text.RegularExpressions.MatchCollection
        Dim myurls As New List(Of String)
        'Extract normal links
        m = System.Text.RegularExpressions.Regex.Matches(stBuffer, "<a.*?href=[""'](?<url>.*?)[""'].*?>(?<name>.*?)</a>", RegexOptions.IgnoreCase)
        For Each nextMatch As Match In m
            ' Only anchor URLs have "&amp;" turned back into "&". Image, script and stylesheet
            ' URLs keep the entity.
            myurls = furl(myurls, url, nextMatch.Groups("url").Value.Replace("&amp;", "&"))
        Next
        'Extract image links
        m = System.Text.RegularExpressions.Regex.Matches(stBuffer, "<img.*?src=[""'](?<url>.*?)[""'].*?>", RegexOptions.IgnoreCase)
        For Each nextMatch As Match In m
            myurls = furl(myurls, url, nextMatch.Groups("url").Value)
        Next
        'extract link javascripts links
        m = System.Text.RegularExpressions.Regex.Matches(stBuffer, "<script.*?src=[""'](?<url>.*?)[""'].*?>", RegexOptions.IgnoreCase)
        For Each nextMatch As Match In m
            myurls = furl(myurls, url, nextMatch.Groups("url").Value)
        Next

        'extract css links
        m = System.Text.RegularExpressions.Regex.Matches(stBuffer, "<link .*?href=[""'](?<url>.*?)[""'].*?>", RegexOptions.IgnoreCase)
        For Each nextMatch As Match In m
            myurls = furl(myurls, url, nextMatch.Groups("url").Value)
        Next
        Return myurls
    End Function
    Private Function furl(old As List(Of String), url As String, text As String) As List(Of String)
        If text.StartsWith("http://") = False And text.StartsWith("https://") = False Then
            If Not old.Contains(MapUrl(url, text)) Then
                old.Add(MapUrl(url, text))
            End If
        Else
            If Not old.Contains(text) Then
                old.Add(text)
            End If
        End If
        Return old
    End Function
    Function MapUrl(ByVal baseAddress As String, ByVal relativePath As String) As String
        Dim temp As New Uri(baseAddress)
        ' A bare "./" is taken as the site root.
        If relativePath = "./" Then
            relativePath = "/"
        End If
        ' A path starting with "//" names another host and keeps only the scheme; one starting
        ' with "/" is taken from the site root, keeping the scheme and host with any port.
        If relativePath.StartsWith("//") Then
            Return temp.Scheme + ":" + relativePath
        ElseIf relativePath.StartsWith("/") Then
            Return temp.Scheme + Uri.SchemeDelimiter + temp.Authority + relativePath
        Else
            Dim path As String = temp.AbsolutePath
            ' Drops anything after a "?" (Chr 63) and trims trailing slashes (Chr 47), so "/dir/"
            ' and "/dir" both become "/dir".
            path = path.Split(Chr(63))(0).TrimEnd(Chr(47))
            Dim arr() As String = path.Split(Chr(47))
            ' A last segment containing a dot is treated as a file name and removed, leaving its
            ' folder. A folder name with a dot, such as "v1.2", is removed the same way.
            If arr(UBound(path.Split(Chr(47)))).Contains(".") Then
                path = path.Substring(0, path.LastIndexOf(Chr(47)))
            End If
            baseAddress = temp.Scheme + Uri.SchemeDelimiter + temp.Authority + path
            While relativePath.StartsWith("../")
                relativePath = relativePath.Substring(3)
                If baseAddress.LastIndexOf(Chr(47)) > baseAddress.IndexOf("//") + 2 Then

                    baseAddress = baseAddress.Substring(0, baseAddress.LastIndexOf(Chr(47))).TrimEnd(Chr(47))
                End If
            End While
            ' Other leading segments, such as "./", are appended as they stand.
            Return baseAddress + Chr(47) + relativePath
        End If
    End Function
    ''' <summary>
    ''' Works like ReplaceLinethatexists, but a line is replaced only when it begins with b;
    ''' StartsWith on a string compares by the current culture.
    ''' </summary>
    Function ReplaceLinethatstartswith(ByVal a, ByVal b, ByVal c) As String
        Try
            Dim MStr As String = ""
            Dim TextSplit() As String = Split(a, vbNewLine)
            For i As Long = LBound(TextSplit) To UBound(TextSplit)
                If TextSplit(i).StartsWith(b) Then
                    MStr &= c & vbNewLine
                Else
                    MStr &= TextSplit(i) & vbNewLine
                End If
            Next
            MStr = Mid(MStr, 1, MStr.Length - 2)
            Return MStr
        Catch ex As Exception
            Return a
        End Try
    End Function
    ''' <summary>
    ''' Replaces only the first match of oldvalue and ignores case, so "Abc abc" with "abc" and "x"
    ''' gives "x abc".
    ''' </summary>
    Function ReplaceFirstText(ByVal TextA As String, ByVal oldvalue As String, ByVal newvalue As String)
        Return Replace(TextA, oldvalue, newvalue, , 1, CompareMethod.Text)
    End Function
    ''' <summary>
    ''' Both the search text and the replacement are given as hex byte pairs, spaces allowed. They
    ''' are decoded through hex2ascii, and only the first exact, case-sensitive match is replaced.
    ''' </summary>
    Function ReplaceFirstTextHEX(ByVal TextA As String, ByVal oldvalue As String, ByVal newvalue As String)
        Return Replace(TextA, hex2ascii(oldvalue.Replace(" ", "")), hex2ascii(newvalue.Replace(" ", "")), , 1, CompareMethod.Binary)
    End Function
    ''' <summary>
    ''' For every line that contains cahr, keeps the text up to and including its first cahr and
    ''' puts bte in place of everything after it: "key=old=x" with "=" and "new" becomes "key=new".
    ''' Lines without cahr are left alone, and any exception returns TextA.
    ''' </summary>
    Function ReplaceAfterChar(ByVal TextA As String, ByVal cahr As String, ByVal bte As String)
        Try
            Dim MStr = ""
            Dim SPText() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(SPText) To UBound(SPText)
                If SPText(i).Contains(cahr) Then
                    SPText(i) = Split(SPText(i), cahr, 2)(0) & cahr & bte
                End If
            Next
            MStr = Join(SPText, vbNewLine)
            Return MStr
        Catch ex As Exception
            Return TextA
        End Try
    End Function
    ''' <summary>
    ''' Replaces the text between each oldvalue1 and the next oldvalue2 with newvalue and keeps both
    ''' markers. After splitting on oldvalue1, every piece but the first began right after a marker,
    ''' and within such a piece everything before its first oldvalue2 is swapped. For "a[x]b[y]"
    ''' with "[", "]" and "z", the pieces "x]b" and "y]" become "z]b" and "z]", giving "a[z]b[z]".
    ''' If either marker is missing from the text, it is returned as is.
    ''' </summary>
    Function ReplaceBetween(ByVal TextA As String, ByVal oldvalue1 As String, ByVal oldvalue2 As String, ByVal newvalue As String)
        Dim MStr = ""
        If TextA.Contains(oldvalue1) And TextA.Contains(oldvalue2) Then
            Dim SplitText() As String = Split(TextA, oldvalue1)
            For i As Long = 1 To UBound(SplitText)
                If SplitText(i).Contains(oldvalue2) Then
                    Dim SplitText2() As String = Split(SplitText(i), oldvalue2)
                    SplitText2(0) = newvalue
                    SplitText(i) = Join(SplitText2, oldvalue2)
                End If
            Next
            MStr = Join(SplitText, oldvalue1)
        Else
            MStr = TextA
        End If
        Return MStr
    End Function
    ''' <summary>
    ''' Joins two texts side by side as line i of LText, then Delimiter, then line i of WorkText.
    ''' Extra lines of the longer text are kept alone under Options 0 and become empty under Options
    ''' 1. For LText "a" CR LF "b", WorkText "1" and ",", Options 0 gives "a,1" CR LF "b", while
    ''' Options 1 gives "a,1" followed by CR LF.
    ''' </summary>
    Function JoinFast(ByVal LText As String, ByVal WorkText As String, ByVal Delimiter As String, Optional ByVal Options As Integer = 0) As String

        Dim newChrArr() As String = Split(LText, vbNewLine)
        Dim OldArr() As String = Split(WorkText, vbNewLine)
        Dim t1 As Long = UBound(newChrArr)
        Dim t2 As Long = UBound(OldArr)

        ' The result has as many lines as the longer of the two texts.
        Dim Alll As Long = If(t1 > t2, t1, t2)
        Dim Resultx(Alll) As String
        For i As Long = 0 To Alll
            Dim TempText As String = ""
            If i > t1 Then
                If Options = 0 Then
                    TempText = OldArr(i)
                End If
            ElseIf i > t2 Then
                If Options = 0 Then
                    TempText = newChrArr(i)
                End If
            Else
                TempText = newChrArr(i) & Delimiter & OldArr(i)
            End If
            Resultx(i) = TempText
        Next
        JoinFast = Join(Resultx, vbNewLine)
        ' Option 1 then collapses runs of empty lines by repeating the replace until no double CR
        ' LF remains; a single trailing break stays.
        If Options = 1 Then
            Do While JoinFast.Contains(vbNewLine & vbNewLine)
                JoinFast = Replace(JoinFast, vbNewLine & vbNewLine, vbNewLine)
            Loop
        End If
    End Function
    ''' <summary>
    ''' Returns field Index, counted from 0, of each line split on Delimiter, one field per line. A
    ''' line without Delimiter becomes empty, and options picks through checkbound what an index
    ''' past the end gives. options2 is the CompareMethod for both splits, where 1 means Text and so
    ''' ignores letter case, though the Contains test before the split is case-sensitive. For "a=1"
    ''' with "=" and index 1, the line becomes "1".
    ''' </summary>
    Function SplitFast(ByVal Text As String, ByVal Delimiter As String, ByVal Index As Long, Optional ByVal options As Integer = 0, Optional ByVal options2 As Integer = 1) As String
        Dim a() As String = Split(Text, vbNewLine, , options2)
        For i As Long = 0 To UBound(a)
            If a(i).Contains(Delimiter) Then
                Dim c() As String = Split(a(i), Delimiter, , options2)
                a(i) = checkbound(c, Index, options)
            Else
                a(i) = ""
            End If
        Next
        Return Join(a, vbNewLine)
    End Function
    ''' <summary>
    ''' Turns every run of CR and LF characters into one CR LF, which also removes blank lines. The
    ''' null character is the temporary marker, so a null already in the text is treated as a line
    ''' break too. Trace: "a" CR LF CR LF "b" LF becomes a, null, null, b, null; then a, null, b,
    ''' null; then "a" CR LF "b" CR LF.
    ''' </summary>
    Function Fixtext(ByVal orginaltext As String)
        Dim txt As String = orginaltext
        txt = Replace(txt, vbNewLine, vbNullChar)
        txt = Replace(txt, vbCr, vbNullChar)
        txt = Replace(txt, vbLf, vbNullChar)
        If txt = "" Then Return ""
        While txt.Contains(vbNullChar & vbNullChar)
            txt = Replace(txt, vbNullChar & vbNullChar, vbNullChar)
        End While
        txt = Replace(txt, vbNullChar, vbNewLine)
        Return txt
    End Function
    ''' <summary>
    ''' Pads StrN on the left with zeros to N characters, so "7" with N 3 gives "007"; longer input
    ''' comes back unchanged.
    ''' </summary>
    Function fillbyzero(ByVal StrN As String, ByVal N As Long) As String
        If Len(StrN) < N Then
            Return StrDup(CInt(N - Len(StrN)), "0") & StrN
        Else
            Return StrN
        End If
    End Function
    ''' <summary>
    ''' Pads StrN on the left to N characters and adds a colon after every second zero. For "5" with
    ''' N 5, the loop builds "0", "00:" and "00:0", then stops when the total reaches 5, giving
    ''' "00:05". An even step adds two characters, so the total can step past N; the loop then ends
    ''' after N minus Len(StrN) steps, and "" with N 2 gives "00:".
    ''' </summary>
    Function fillbysex(ByVal StrN As String, ByVal N As Long) As String
        If Len(StrN) < N Then
            Dim Str As String = ""
            For i As Integer = 1 To N - Len(StrN)
                If i Mod 2 = 0 Then
                    Str &= "0"
                    Str &= ":"
                Else
                    Str &= "0"
                End If
                If N - Len(Str & StrN) = 0 Then
                    Exit For
                End If
            Next
            Str &= StrN
            Return Str
        Else
            Return StrN
        End If
    End Function

    ''' <summary>
    ''' Puts value in front of each line that holds more than spaces; this is the plain-text form of
    ''' SetLeft_lbylHEX.
    ''' </summary>
    Function SetLeft_lbyl(ByVal expression As String, ByVal value As String) As String
        Dim result As String = ""
        If Trim(expression) = "" Then
            result = expression
        ElseIf Trim(value) = "" Then
            result = expression
        Else
            Dim b() As String = Split(expression, vbNewLine)
            For a As Integer = LBound(b) To UBound(b)
                If Trim(b(a)) = "" Then
                Else
                    b(a) = value & b(a)
                End If
            Next
            result = Join(b, vbNewLine)
        End If
        Return result
    End Function
    ''' <summary>
    ''' Appends value to each line that holds more than spaces and returns early on a blank
    ''' expression or a blank value.
    ''' </summary>
    Function SetRight_lbyl(ByVal expression As String, ByVal value As String) As String
        Dim result As String = ""
        If Trim(expression) = "" Then
            result = expression
        ElseIf Trim(value) = "" Then
            result = expression
        Else
            Dim a() As String = Split(expression, vbNewLine)
            For c As Integer = LBound(a) To UBound(a)
                If Trim(a(c)) = "" Then
                Else
                    a(c) &= value
                End If
            Next
            result = Join(a, vbNewLine)
        End If
        Return result
    End Function
    ''' <summary>
    ''' Drops the last Delimiter-separated field from each line that contains Delimiter, through
    ''' RemoveRightarray, so "a.b.c" with "." becomes "a.b". On any error the input comes back
    ''' unchanged.
    ''' </summary>
    Function RemoveRightarray_lbyl(ByVal TextA As String, ByVal Delimiter As String)
        Try
            Dim MStr As String = ""
            Dim TextSpl() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(TextSpl) To UBound(TextSpl)
                If TextSpl(i).Contains(Delimiter) Then
                    MStr &= RemoveRightarray(TextSpl(i), Delimiter) & vbNewLine
                Else
                    MStr &= TextSpl(i) & vbNewLine
                End If
            Next
            MStr = Mid(MStr, 1, MStr.Length - 2)
            Return MStr
        Catch ex As Exception
            Return TextA
        End Try
    End Function
    ''' <summary>
    ''' Returns TextA without its first field and the delimiter after it, so "a.b.c" with "." gives
    ''' "b.c". The loop adds Delimiter after each kept piece, and Mid removes the one left at the
    ''' end. Text without Delimiter is returned whole, and empty text returns empty.
    ''' </summary>
    Function RemoveLeftarray(ByVal TextA As String, ByVal Delimiter As String) As String
        Dim ssa As String = ""
        If TextA = "" Then Return ""
        If TextA.Contains(Delimiter) Then
            Dim SplitText() As String = Split(TextA, Delimiter)
            For i As Integer = 1 To UBound(SplitText)
                ssa &= SplitText(i) & Delimiter
            Next
            ssa = Mid(ssa, 1, ssa.Length - Delimiter.Length)
        Else
            ssa = TextA
        End If
        Return ssa
    End Function
    ''' <summary>
    ''' Keeps every field but the last: "a.b.c" with "." gives "a.b", and "a." gives "a".
    ''' </summary>
    Function RemoveRightarray(ByVal TextA As String, ByVal Delimiter As String) As String
        Dim ssa As String = ""
        If TextA = "" Then Return ""
        If TextA.Contains(Delimiter) Then
            Dim SplitText() As String = Split(TextA, Delimiter)
            For i As Integer = 0 To UBound(SplitText) - 1
                ssa &= SplitText(i) & Delimiter
            Next
            ssa = Mid(ssa, 1, ssa.Length - Delimiter.Length)
        Else
            ssa = TextA
        End If
        Return ssa
    End Function
    ''' <summary>
    ''' Applies RemoveLeftarray to each line; lines without Delimiter pass through.
    ''' </summary>
    Function RemoveLeftarray_lbyl(ByVal TextA As String, ByVal Delimiter As String)
        Try
            Dim MStr As String = ""
            Dim TextSpl() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(TextSpl) To UBound(TextSpl)
                If TextSpl(i).Contains(Delimiter) Then
                    MStr &= RemoveLeftarray(TextSpl(i), Delimiter) & vbNewLine
                Else
                    MStr &= TextSpl(i) & vbNewLine
                End If
            Next
            MStr = Mid(MStr, 1, MStr.Length - 2)
            Return MStr
        Catch ex As Exception
            Return TextA
        End Try
    End Function
    ''' <summary>
    ''' Drops the first length characters from every non-empty line; Mid returns an empty string
    ''' when length reaches the line's length. A negative length puts Mid's start below 1 so that it
    ''' throws, and the per-line Catch leaves that line unchanged.
    ''' </summary>
    Function RemoveLeftChar2_lbyl(ByVal TextA As String, ByVal length As Long)
        Dim MStr = ""
        Dim SpText() As String = Split(TextA, vbNewLine)
        For i As Long = LBound(SpText) To UBound(SpText)
            Try
                If Not SpText(i) = "" Then
                    SpText(i) = Mid(SpText(i), length + 1)
                End If
            Catch ex As Exception

            End Try
        Next
        MStr = Join(SpText, vbNewLine)
        Return MStr
    End Function
    ''' <summary>
    ''' Drops the first character of each non-empty line and skips empty lines.
    ''' </summary>
    Function RemoveLeftChar_lbyl(ByVal TextA As String)
        Try
            Dim MStr = ""
            Dim SpText() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(SpText) To UBound(SpText)
                If Not SpText(i) = "" Then
                    SpText(i) = Mid(SpText(i), 2)
                End If
            Next
            MStr = Join(SpText, vbNewLine)
            Return MStr
        Catch ex As Exception
            Return TextA
        End Try
    End Function
    ''' <summary>
    ''' Drops the last length characters of each non-empty line. If length exceeds a line's length,
    ''' Mid gets a negative length and throws, so "ab" with length 3 stays "ab" rather than becoming
    ''' empty.
    ''' </summary>
    Function RemoveRightChar2_lbyl(ByVal TextA As String, ByVal length As Long)
        Try
            Dim MStr = ""
            Dim SpText() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(SpText) To UBound(SpText)
                Try
                    If Not SpText(i) = "" Then
                        SpText(i) = Mid(SpText(i), 1, SpText(i).Length - length)
                    End If
                Catch ex As Exception

                End Try
            Next
            MStr = Join(SpText, vbNewLine)
            Return MStr
        Catch ex As Exception
            Return TextA
        End Try
    End Function
    ''' <summary>
    ''' Drops the last character of each non-empty line.
    ''' </summary>
    Function RemoveRightChar_lbyl(ByVal TextA As String)
        Try
            Dim MStr = ""
            Dim SpText() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(SpText) To UBound(SpText)
                If Not SpText(i) = "" Then
                    SpText(i) = Mid(SpText(i), 1, SpText(i).Length - 1)
                End If
            Next
            MStr = Join(SpText, vbNewLine)
            Return MStr
        Catch ex As Exception
            Return TextA
        End Try
    End Function
    ''' <summary>
    ''' VB's RTrim removes spaces only, so trailing tabs stay.
    ''' </summary>
    Function RTrim_lbyl(ByVal TextA As String) As String
        Try
            Dim MStr = ""
            Dim SpText() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(SpText) To UBound(SpText)
                SpText(i) = RTrim(SpText(i))
            Next
            MStr = Join(SpText, vbNewLine)
            Return MStr
        Catch ex As Exception
            Return TextA
        End Try
    End Function
    ''' <summary>
    ''' Removes leading spaces from each line; tabs stay.
    ''' </summary>
    Function lTrim_lbyl(ByVal TextA As String) As String
        Try
            Dim MStr = ""
            Dim SpText() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(SpText) To UBound(SpText)
                SpText(i) = LTrim(SpText(i))
            Next
            MStr = Join(SpText, vbNewLine)
            Return MStr
        Catch ex As Exception
            Return TextA
        End Try
    End Function
    ''' <summary>
    ''' Removes spaces at both ends of each line.
    ''' </summary>
    Function Trim_lbyl(ByVal TextA As String) As String
        Try
            Dim MStr = ""
            Dim SpText() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(SpText) To UBound(SpText)
                SpText(i) = Trim(SpText(i))
            Next
            MStr = Join(SpText, vbNewLine)
            Return MStr
        Catch ex As Exception
            Return TextA
        End Try
    End Function
    ''' <summary>
    ''' Passes each line to ConverNumber.Curr2Text with four empty strings and False. A line that
    ''' makes it throw is kept as it was, so the line count never changes.
    ''' </summary>
    Function C2Sbyl(ByVal Nu As String)
        Try
            Dim Ss = ""
            Dim SpNu() As String = Split(Nu, vbNewLine)
            For i As Long = LBound(SpNu) To UBound(SpNu)
                Try
                    SpNu(i) = ConverNumber.Curr2Text(SpNu(i), "", "", "", "", False)
                Catch ex As Exception
                End Try
            Next
            Ss = Join(SpNu, vbNewLine)
            Return Ss
        Catch ex As Exception
            Return Nu
        End Try
    End Function
    ''' <summary>
    ''' Uppercases the string one character at a time through the Mid statement, which writes into
    ''' the string in place; an empty string skips the loop.
    ''' </summary>
    Function wcase(ByVal straing)
        For i = 1 To Len(straing)
            Mid(straing, i, 1) = UCase(Mid(straing, i, 1))
        Next
        Return straing
    End Function
    ''' <summary>
    ''' Gives the same per-line Trim as Trim_lbyl, with an extra Try around each line.
    ''' </summary>
    Function trimlbyl(ByVal stringx As String)
        Try
            Dim tmpstr = ""
            Dim Txt() As String = Split(stringx, vbNewLine)
            For i As Long = LBound(Txt) To UBound(Txt)
                Try
                    Txt(i) = Trim(Txt(i))
                Catch ex As Exception

                End Try
            Next
            tmpstr = Join(Txt, vbNewLine)
            Return tmpstr
        Catch ex As Exception
            Return stringx
        End Try
    End Function
    ''' <summary>
    ''' Per-line LTrim, like lTrim_lbyl.
    ''' </summary>
    Function ltrimlbyl(ByVal stringx As String)
        Try
            Dim tmpstr = ""
            Dim Txt() As String = Split(stringx, vbNewLine)
            For i As Long = LBound(Txt) To UBound(Txt)
                Try
                    Txt(i) = LTrim(Txt(i))
                Catch ex As Exception

                End Try
            Next
            tmpstr = Join(Txt, vbNewLine)
            Return tmpstr
        Catch ex As Exception
            Return stringx
        End Try
    End Function
    ''' <summary>
    ''' Reverses the characters within each line and keeps the lines in order: "ab" CR LF "cd"
    ''' becomes "ba" CR LF "dc".
    ''' </summary>
    Function StrReverselbyl(ByVal stringx As String)
        Try
            Dim tmpstr = ""
            Dim Txt() As String = Split(stringx, vbNewLine)
            For i As Long = LBound(Txt) To UBound(Txt)
                Try
                    Txt(i) = StrReverse(Txt(i))
                Catch ex As Exception

                End Try
            Next
            tmpstr = Join(Txt, vbNewLine)
            Return tmpstr
        Catch ex As Exception
            Return stringx
        End Try
    End Function
    ''' <summary>
    ''' Per-line RTrim, like RTrim_lbyl.
    ''' </summary>
    Function rtrimlbyl(ByVal stringx As String)
        Try
            Dim tmpstr = ""
            Dim Txt() As String = Split(stringx, vbNewLine)
            For i As Long = LBound(Txt) To UBound(Txt)
                Try
                    Txt(i) = RTrim(Txt(i))
                Catch ex As Exception

                End Try
            Next
            tmpstr = Join(Txt, vbNewLine)
            Return tmpstr
        Catch ex As Exception
            Return stringx
        End Try
    End Function
    ''' <summary>
    ''' Appends Strxx as a new line and adds CR LF only when stringx does not already end with one.
    ''' For Strxx "b", both "a" and "a" CR LF give "a" CR LF "b". An empty stringx returns Strxx
    ''' alone.
    ''' </summary>
    Function Addline(ByVal stringx As String, ByVal Strxx As String)
        If stringx = "" Then
            Return Strxx
        Else
            Dim tmpstr = stringx
            If Right(stringx, 2) = vbNewLine Then
                tmpstr &= Strxx
            Else
                tmpstr &= vbNewLine & Strxx
            End If
            Return tmpstr
        End If
    End Function
    ''' <summary>
    ''' Applies Mid(line, start, length) to each line. With the default length of 0, Mid returns an
    ''' empty string for every line, so a positive length is needed to keep text. A start below 1
    ''' throws inside the loop and leaves that line as it was.
    ''' </summary>
    Function midlbyl(ByVal stringx As String, ByVal start As Long, Optional ByVal length As Long = 0)
        Try
            Dim tmpstr = ""
            Dim Txt() As String = Split(stringx, vbNewLine)
            For i As Long = LBound(Txt) To UBound(Txt)
                Try
                    Txt(i) = Mid(Txt(i), start, length)
                Catch ex As Exception

                End Try
            Next
            tmpstr = Join(Txt, vbNewLine)
            Return tmpstr
        Catch ex As Exception
            Return stringx
        End Try
    End Function
    ''' <summary>
    ''' Gives the low 16 bits of dwValue, read from the last four hex digits: &amp;H12345678 gives
    ''' &amp;H5678.
    ''' </summary>
    Public Function LOWORD(ByVal dwValue As Long) As Integer
        LOWORD = Val("&H" & Right("0000" & Hex(dwValue), 4))
    End Function
    ''' <summary>
    ''' Gives bits 16 to 31, read from the first four of eight hex digits after padding:
    ''' &amp;H12345678 gives &amp;H1234, and &amp;H5678 gives 0.
    ''' </summary>
    Public Function HIWORD(ByVal dwValue As Long) As Integer
        HIWORD = Val("&H" & Left(Right("00000000" & Hex(dwValue), 8), 4))
    End Function
    ''' <summary>
    ''' Gives the low byte from the last two hex digits: &amp;H1234 gives &amp;H34.
    ''' </summary>
    Public Function LOBYTE(ByVal wValue As Integer) As Byte
        LOBYTE = Val("&H" & Right("00" & Hex(wValue), 2))
    End Function
    ''' <summary>
    ''' Gives the high byte of a 16-bit value: &amp;H1234 gives &amp;H12.
    ''' </summary>
    Public Function HIBYTE(ByVal wValue As Integer) As Byte
        HIBYTE = Val("&H" & Left(Right("0000" & Hex(wValue), 4), 2))
    End Function
    ''' <summary>
    ''' Concatenates Stre Num times. CLng rounds Num to the nearest integer with halves going to the
    ''' even one, so 2.5 gives two copies, and zero or less gives an empty string.
    ''' </summary>
    Function StrDupString(ByVal Num, ByVal Stre)
        Dim c As Double, i As Double, Str As String = ""
        c = CLng(Num)
        For i = 1 To c
            Str &= Stre
        Next
        Return Str
    End Function
    ''' <summary>
    ''' Builds a word by joining the two-digit hex forms of the bytes: &amp;H12 and &amp;H34 give
    ''' &amp;H1234.
    ''' </summary>
    Public Function MAKEWORD(ByVal bHigh As Byte, ByVal bLow As Byte) As Integer
        MAKEWORD = Val("&H" & Right("00" & Hex(bHigh), 2) & Right("00" & Hex(bLow), 2))
    End Function
    ''' <summary>
    ''' Builds a 32-bit value the same way and keeps only the last four hex digits of each word:
    ''' &amp;H1234 and &amp;H5678 give &amp;H12345678.
    ''' </summary>
    Public Function MAKELONG(ByVal wHigh As Integer, ByVal wLow As Integer) As Long
        MAKELONG = Val("&H" & Right("0000" & Hex(wHigh), 4) & Right("0000" & Hex(wLow), 4))
    End Function
    ''' <summary>
    ''' Applies substr to each line; a line that makes substr throw stays as it was.
    ''' </summary>
    Function substrlbyl(ByVal stringx As String, ByVal start As Long, Optional ByVal length As Long = 0)
        Try
            Dim tmpstr = ""
            Dim Txt() As String = Split(stringx, vbNewLine)
            For i As Long = LBound(Txt) To UBound(Txt)
                Try
                    Txt(i) = substr(Txt(i), start, length)
                Catch ex As Exception

                End Try
            Next
            tmpstr = Join(Txt, vbNewLine)
            Return tmpstr
        Catch ex As Exception
            Return stringx
        End Try
    End Function
    ''' <summary>
    ''' Returns the text after the first needle, or before it when before_needle is True: "k=v=w"
    ''' with "=" gives "v=w" or "k". The split limit of 2 keeps later needles in the second part.
    ''' Without needle there is no second part, so the default form throws IndexOutOfRangeException.
    ''' </summary>
    Function strstr(ByVal haystack As String, ByVal needle As String, Optional ByVal before_needle As Boolean = False)
        Dim tmpstr = ""
        If before_needle = False Then
            tmpstr = Split(haystack, needle, 2)(1)
        Else
            tmpstr = Split(haystack, needle, 2)(0)
        End If
        Return tmpstr
    End Function
    ''' <summary>
    ''' Appends each line's number, counted from 1: "a" CR LF "b" becomes "a1" CR LF "b2". Addition
    ''' binds tighter than &amp;, so i + 1 is summed before it joins the text.
    ''' </summary>
    Function RightNumberinglbyl(ByVal haystack As String)
        Try
            Dim tmpstr = ""
            Dim Txt() As String = Split(haystack, vbNewLine)
            For i As Long = LBound(Txt) To UBound(Txt)
                Try
                    Txt(i) = Txt(i) & i + 1
                Catch ex As Exception

                End Try
            Next
            tmpstr = Join(Txt, vbNewLine)
            Return tmpstr
        Catch ex As Exception
            Return haystack
        End Try
    End Function
    ''' <summary>
    ''' Puts the line number in front instead, so "a" becomes "1a".
    ''' </summary>
    Function LeftNumberinglbyl(ByVal haystack As String)
        Try
            Dim tmpstr = ""
            Dim Txt() As String = Split(haystack, vbNewLine)
            For i As Long = LBound(Txt) To UBound(Txt)
                Try
                    Txt(i) = i + 1 & Txt(i)
                Catch ex As Exception

                End Try
            Next
            tmpstr = Join(Txt, vbNewLine)
            Return tmpstr
        Catch ex As Exception
            Return haystack
        End Try
    End Function
    ''' <summary>
    ''' Applies strstr to each line; a line without needle throws inside the loop and is left
    ''' unchanged.
    ''' </summary>
    Function strstrlbyl(ByVal haystack As String, ByVal needle As String, Optional before_needle As Boolean = False)
        Try
            Dim tmpstr = ""
            Dim Txt() As String = Split(haystack, vbNewLine)
            For i As Long = LBound(Txt) To UBound(Txt)
                Try
                    Txt(i) = strstr(Txt(i), needle, before_needle)
                Catch ex As Exception

                End Try
            Next
            tmpstr = Join(Txt, vbNewLine)
            Return tmpstr
        Catch ex As Exception
            Return haystack
        End Try
    End Function
    ''' <summary>
    ''' Removes repeated lines and keeps each value once, at its first position. When the first copy
    ''' of a repeated value is output, the value is recorded in Checkit as ":::&lt;value&gt;:::", so
    ''' later copies fail the final check. For "a", "b", "a", "a", the output is "a" and "b". Every
    ''' output line, the last too, is followed by CR LF. Each line is compared with all later ones,
    ''' so the work grows with the square of the line count.
    ''' </summary>
    Function allRepationbutuna(ByVal maRw As String)
        Dim strb = ""
        Dim Checkit As String = ""
        Dim splita() As String = Split(maRw, vbNewLine)
        maRw = String.Empty
        For i As Long = 0 To UBound(splita)
            For j As Long = i + 1 To UBound(splita)
                If splita.GetValue(i).Equals(splita.GetValue(j)) And InStr(Checkit, ":::<" & splita(j) & ">:::") = 0 Then
                    Checkit = Checkit & ":::<" & splita(j) & ">:::"
                    strb = strb & splita(i) & vbNewLine
                End If
            Next j
            If InStr(Checkit, ":::<" & splita(i) & ">:::") = 0 Then
                strb = strb & splita(i) & vbNewLine
            End If
        Next
        Return strb
    End Function
    ''' <summary>
    ''' Encodes with Encoding.Default and writes each byte as two hex digits plus a space, so "AB"
    ''' gives "41 42 " with a trailing space.
    ''' </summary>
    Public Function ascii2hex(ByVal StrName As String) As String
        Dim i As Integer
        Dim xbyte() As Byte
        Dim outStr As String = ""
        xbyte = System.Text.Encoding.Default.GetBytes(StrName)
        For i = 0 To xbyte.GetUpperBound(0)
            outStr = outStr & Forzero(Hex(xbyte(i)), "00") & " "
        Next
        Return outStr
    End Function
    Public Function ascii2BIN(ByVal StrName As String) As String
        Dim i As Integer
        Dim xbyte() As Byte
        Dim outStr As String = ""
        xbyte = System.Text.Encoding.Default.GetBytes(StrName)
        For i = 0 To xbyte.GetUpperBound(0)
            ' The width is the length of 255 in binary, so every byte is padded to eight digits:
            ' "A" gives "01000001 ".
            outStr = outStr & Forzero(ConverNumber.dec2baseN(xbyte(i), 2), StrDup(Len(ConverNumber.dec2baseN(255, 2)), "0")) & " "
        Next
        Return outStr
    End Function
    ''' <summary>
    ''' Writes each byte as two hex digits followed by " 00 ", so "A" gives "41 00 ".
    ''' </summary>
    Public Function ascii2VB6(ByVal StrName As String) As String
        Dim i As Integer
        Dim xbyte() As Byte
        Dim outStr As String = ""
        xbyte = System.Text.Encoding.Default.GetBytes(StrName)
        For i = 0 To xbyte.GetUpperBound(0)
            outStr = outStr & Forzero(Hex(xbyte(i)), "00") & " 00 "
        Next
        Return outStr
    End Function
    ''' <summary>
    ''' Writes each byte as a three-digit decimal plus a space, so a byte of 7 gives "007 ".
    ''' </summary>
    Public Function ascii2dec(ByVal StrName As String) As String
        Dim i As Integer
        Dim xbyte() As Byte
        Dim outStr As String = ""
        xbyte = System.Text.Encoding.Default.GetBytes(StrName)
        For i = 0 To xbyte.GetUpperBound(0)
            outStr = outStr & Forzero(xbyte(i), "000") & " "
        Next
        Return outStr
    End Function
    ''' <summary>
    ''' Reads hextext two characters at a time, takes each pair through Val as a hex literal, and
    ''' appends Chr of the value, so "4142" gives "AB". An odd final digit is read alone. A pair Val
    ''' cannot read as hex gives 0, which appends a null character. Chr maps values above 127
    ''' through the current code page.
    ''' </summary>
    Public Function hex2ascii(ByVal hextext As String) As String
        Dim hexnum As String = ""
        hex2ascii = ""
        For i = 1 To Len(hextext) Step 2
            hexnum = Mid(hextext, i, 2)
            hex2ascii = hex2ascii + Chr(Val("&h" & hexnum))
        Next
    End Function
    ''' <summary>
    ''' Pads p1 on the left with the leading characters of p2 up to p2's length, so "A" with "00"
    ''' gives "0A". When p1 is already as long as p2, it comes back unchanged.
    ''' </summary>
    Private Function Forzero(ByVal p1 As String, ByVal p2 As String) As String
        If p2.Length - p1.Length > 0 Then
            Return Mid(p2, 1, p2.Length - p1.Length) & p1
        Else
            Return p1
        End If
    End Function
    ''' <summary>
    ''' Downloads Uri as UTF-8 and tries once more if the first attempt throws; if both fail, the
    ''' result is an empty string. Val skips the space in "&amp;h 0a", so cx is a line feed, and
    ''' every LF becomes CR LF. A page that already used CR LF therefore ends up with CR CR LF.
    ''' </summary>
    Function GetSourceHTML(ByVal Uri As String)
        Dim html As String = ""
        Dim WebRequester = New Net.WebClient
        WebRequester.Encoding = System.Text.Encoding.UTF8
        Try
            html = WebRequester.DownloadString(Uri)
            Dim cx = Chr(Val("&h 0a"))
            html = html.Replace(cx, vbNewLine)
        Catch ex As Exception
            Try
                html = WebRequester.DownloadString(Uri)
                Dim cx = Chr(Val("&h 0a"))
                html = html.Replace(cx, vbNewLine)
            Catch ex1 As Exception

            End Try
        End Try
        Return html
    End Function
    ''' <summary>
    ''' Like joinlbyl, but a pair where either line is empty gives an empty line, so line positions
    ''' stay aligned. Past the end of the shorter text, the line is written with the side that
    ''' exists.
    ''' </summary>
    Function JoinWithoutFreelbyl(ByVal Text1 As String, ByVal Text2 As String, ByVal Charr As String)
        ' Both branches run the same code and loop over whichever text has more lines; with equal
        ' counts the second branch runs. Example: Text1 "a", "", "c" and Text2 "1", "2" with ","
        ' give "a,1", an empty line, and "c,".
        Try
            Dim MainString = ""
            Dim TextB() As String = Split(Text1, vbNewLine)
            Dim TextE() As String = Split(Text2, vbNewLine)
            If UBound(TextB) > UBound(TextE) Then
                For i As Long = 0 To UBound(TextB)
                    ' AndAlso keeps the index tests from reading past either array. A pair is
                    ' blanked when any line that exists on either side is empty.
                    If (i <= UBound(TextB) AndAlso TextB(i) = "") Or (i <= UBound(TextE) AndAlso TextE(i) = "") Then
                    Else
                        If i <= UBound(TextB) Then
                            MainString &= TextB(i)
                        End If
                        MainString &= Charr
                        If i <= UBound(TextE) Then
                            MainString &= TextE(i)
                        End If
                    End If
                    MainString &= vbNewLine
                Next
            Else
                For i As Long = 0 To UBound(TextE)
                    If (i <= UBound(TextB) AndAlso TextB(i) = "") Or (i <= UBound(TextE) AndAlso TextE(i) = "") Then
                    Else
                        If i <= UBound(TextB) Then
                            MainString &= TextB(i)
                        End If
                        MainString &= Charr
                        If i <= UBound(TextE) Then
                            MainString &= TextE(i)
                        End If
                    End If
                    MainString &= vbNewLine
                Next
            End If
            ' Removes the CR LF after the last pair; any exception returns an empty string.
            MainString = Mid(MainString, 1, MainString.Length - 2)
            Return MainString
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Joins two texts line by line with Charr between them and skips a pair only when both lines
    ''' are empty, so "a" next to "" still gives "a,". Past the end of the shorter text, the array
    ''' access throws, and the Catch checks each side alone. An empty line on the longer side then
    ''' gives an empty output line, while a non-empty one is written followed by Charr.
    ''' </summary>
    Function joinlbyl(ByVal Text1 As String, ByVal Text2 As String, ByVal Charr As String)
        Try
            Dim MainString = ""
            Dim TextB() As String = Split(Text1, vbNewLine)
            Dim TextE() As String = Split(Text2, vbNewLine)
            If UBound(TextB) > UBound(TextE) Then
                For i As Long = 0 To UBound(TextB)
                    Try
                        ' And evaluates both operands, so past the end of the shorter array this
                        ' line throws and control goes to the Catch.
                        If TextB(i) = "" And TextE(i) = "" Then
                            GoTo NextLine1
                        End If
                    Catch ex As Exception
                        Try
                            If TextE(i) = "" Then
                                GoTo NextLine1
                            End If
                        Catch ex1 As Exception

                        End Try
                        Try
                            If TextB(i) = "" Then
                                GoTo NextLine1
                            End If
                        Catch ex2 As Exception

                        End Try
                    End Try
                    If i <= UBound(TextB) Then
                        MainString &= TextB(i)
                    End If
                    MainString &= Charr
                    If i <= UBound(TextE) Then
                        MainString &= TextE(i)
                    End If
' Every path, skipped or written, lands here to add the break, which keeps output lines aligned
' with input lines.
NextLine1:
                    MainString &= vbNewLine
                Next
            Else
                For i As Long = 0 To UBound(TextE)
                    Try
                        If TextB(i) = "" And TextE(i) = "" Then
                            GoTo NextLine2
                        End If
                    Catch ex As Exception
                        Try
                            If TextE(i) = "" Then
                                GoTo NextLine2
                            End If
                        Catch ex1 As Exception

                        End Try
                        Try
                            If TextB(i) = "" Then
                                GoTo NextLine2
                            End If
                        Catch ex2 As Exception

                        End Try
                    End Try
                    If i <= UBound(TextB) Then
                        MainString &= TextB(i)
                    End If
                    MainString &= Charr
                    If i <= UBound(TextE) Then
                        MainString &= TextE(i)
                    End If
NextLine2:
                    MainString &= vbNewLine
                Next
            End If
            MainString = Mid(MainString, 1, MainString.Length - 2)
            Return MainString
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Finds e-mail-like tokens. Punctuation and header labels such as "mailto:" and "Subject:"
    ''' become spaces, the text is cut at every space, and each token containing "@" goes on its own
    ''' output line. Only CR is replaced, so a token followed by LF runs on into the next line's
    ''' text. The label replacements are case-sensitive.
    ''' </summary>
    Function extract_Emails(ByVal MySource As String) As String
        Dim emails As String
        emails = ""

        ' Clean up the HTML text
        Dim SrcLen, I As Integer
        SrcLen = MySource.Length
        Dim sb As New StringBuilder(MySource)
        Dim tmpt = ""
        sb.Replace("(", " ")
        sb.Replace(")", " ")
        sb.Replace(";", " ")
        sb.Replace("<", " ")
        sb.Replace(">", " ")
        sb.Replace("mailto:", " ")
        sb.Replace("Date:", " ")
        sb.Replace("To:", " ")
        sb.Replace("Subject:", " ")
        sb.Replace(",", " ")
        sb.Replace(",", " ")
        sb.Replace(vbCr, " ")
        ' Extract e-mail addresses

        For i = 1 To SrcLen
            If Mid(sb.ToString(), i, 1) <> Chr(32) Then
                tmpt &= Mid(sb.ToString(), i, 1)
            Else
                If tmpt.Contains("@") Then
                    emails = emails & tmpt & vbNewLine
                End If
                tmpt = ""
            End If
        Next
        ' The trailing CR LF is cut only when something was found, since Mid would otherwise get a
        ' negative length.
        If Not emails = "" Then
            emails = Mid(emails, 1, emails.Length - 2)
        End If
        Return emails
    End Function
    Function GetmainURI(ByVal Urii As String) As String
        Urii = Urii.Replace("http://", "")

        If InStr(1, Urii, "/") = 0 Then
            Urii = Urii & "/"
        End If
        Dim ds1() As String = Split(Urii, "/")

        Dim ds As String = ds1(0)
        ' Only "http://" is removed above, so a secure URL's first part is "https:" and its host
        ' follows the empty part between the two slashes.
        If ds.EndsWith(":") Then
            ds = ds & "//" & ds1(2)
        Else
            ds = "http://" & ds
        End If
        Return ds
    End Function
    ''' <summary>
    ''' C# form of ProcessCommand. Its prologue reads TestMu in the temp folder through a
    ''' StreamReader.
    ''' </summary>
    Function ProcessCommandc(ByVal Text As String, ByVal command As String)
        ' The file name is fixed, so each call overwrites the text of the one before, and the
        ' script reads whatever was written last.
        Dim mu As String = IO.Path.Combine(IO.Path.GetTempPath(), "TestMu")
        My.Computer.FileSystem.WriteAllText(mu, Text, False)
        ' The path goes into a C# string literal, so its backslashes are doubled. The user's code
        ' follows the prologue and can use mainText.
        command = "string mainText = null;" & vbNewLine & _
                          "using (StreamReader sr = new StreamReader(" & Chr(34) & mu.Replace("\", "\\") & Chr(34) & "))" & vbNewLine & _
                          "{" & vbNewLine & _
                          "mainText=(sr.ReadToEnd());" & vbNewLine & _
                          "}" & vbNewLine & _
                          command

        ' A compile failure arrives as "ERROR". A non-string result or any other failure arrives
        ' as an empty string and is returned as such.
        Dim cx = CompileAndRunCodec(command)
        If cx = "ERROR" Then
            MsgBox("There is an error")
            Return ""
        Else
            Return cx
        End If
    End Function
    ''' <summary>
    ''' Writes Text to TestMu in the temp folder, overwriting it, and puts a prologue in front of the
    ''' user code that declares mainText and fills it from that file. The script's string result is
    ''' returned. A compile failure shows a message and returns "", and a script that itself returns
    ''' "ERROR" is treated the same way.
    ''' </summary>
    Function ProcessCommand(ByVal Text As String, ByVal command As String)
        ' The file name is fixed, so each call overwrites the previous text.
        Dim mu As String = IO.Path.Combine(IO.Path.GetTempPath(), "TestMu")
        My.Computer.FileSystem.WriteAllText(mu, Text, False)
        ' The prologue is Visual Basic code that opens the temp file for binary read, fills a
        ' buffer of spaces sized by LOF through FileGet, and copies it into mainText. The user's
        ' command is appended after it and runs in the same scope.
        command = "Dim mainText as string" & vbNewLine & _
                          "mainText = " & Chr(34) & Chr(34) & vbNewLine & _
                           "Dim aSx As String" & vbNewLine & _
                        "Dim aF As Integer = FreeFile()" & vbNewLine & _
                        "FileOpen(aF, " & Chr(34) & mu & Chr(34) & ", OpenMode.Binary, OpenAccess.Read, OpenShare.Shared)" & vbNewLine & _
                        "aSx = Space(LOF(1))" & vbNewLine & _
                        "FileGet(aF, aSx)" & vbNewLine & _
                        "FileClose(aF)" & vbNewLine & _
                        "mainText = aSx" & vbNewLine & _
                          command
        Dim cx As String = CompileAndRunCode(command)
        If cx = "ERROR" Then
            MsgBox("There is an error")
            Return ""
        Else
            Return cx
        End If
    End Function
    ''' <summary>
    ''' Takes field Arrnum, counted from 0, of each line split on Delimiter. A line with fewer
    ''' fields throws inside the loop and gives an empty line. Unlike SplitFast, the result keeps a
    ''' CR LF after the last line: "a,b" CR LF "c" with "," and 1 gives "b" CR LF CR LF.
    ''' </summary>
    Function Splitlbyl(ByVal TextA As String, ByVal Delimiter As String, Arrnum As Long)
        Try
            Dim MStr As String = ""
            Dim TextSplit() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(TextSplit) To UBound(TextSplit)
                Try
                    MStr = MStr & Split(TextSplit(i), Delimiter)(Arrnum) & vbNewLine
                Catch ex As Exception
                    MStr = MStr & vbNewLine
                End Try
            Next
            Return MStr
        Catch ex As Exception
            Return TextA
        End Try
    End Function
    ''' <summary>
    ''' Runs the code through cCSharpEvalProvider. Compile errors return "ERROR" and write the error
    ''' count and first error to the debug output. A String result is returned as text. A result of
    ''' another type gives an empty string, and so does a Nothing result, whose GetType call throws
    ''' into the silent Catch.
    ''' </summary>
    Function CompileAndRunCodec(ByVal codeToExecute As String)
        Dim Rtnval As String = ""

        Try
            Dim eval As New cCSharpEvalProvider
            ' Invoke the "Eval" method. This causes the
            ' expression to be evaluated, and there doesn't
            ' really have to be a result.
            Dim RetVal As Object = eval.Eval(codeToExecute)

            If eval.CompilerErrors.Count() <> 0 Then
                System.Diagnostics.Debug.WriteLine("CompileAndRunCode: Compile Error Count = " & eval.CompilerErrors.Count())
                System.Diagnostics.Debug.WriteLine(eval.CompilerErrors(0))
                Return "ERROR"
            Else
                If RetVal.GetType().ToString() = "System.String" Then
                    Rtnval = Convert.ToString(RetVal)
                Else
                End If
            End If

        Catch ex As Exception
        End Try
        Return Rtnval
    End Function
    ''' <summary>
    ''' Works like CompileAndRunCodec but uses cVBEvalProvider, with the same "ERROR" and
    ''' empty-string outcomes.
    ''' </summary>
    Function CompileAndRunCode(ByVal VBCodeToExecute As String)
        Dim Rtnval As String = ""

        Try
            Dim eval As New cVBEvalProvider
            ' Invoke the "Eval" method. This causes the
            ' expression to be evaluated, and there doesn't
            ' really have to be a result.
            Dim RetVal As Object = eval.Eval(VBCodeToExecute)

            If eval.CompilerErrors.Count() <> 0 Then
                System.Diagnostics.Debug.WriteLine("CompileAndRunCode: Compile Error Count = " & eval.CompilerErrors.Count())
                System.Diagnostics.Debug.WriteLine(eval.CompilerErrors(0))
                Return "ERROR"
            Else
                If RetVal.GetType().ToString() = "System.String" Then
                    Rtnval = Convert.ToString(RetVal)
                Else
                End If
            End If

        Catch ex As Exception
        End Try
        Return Rtnval
    End Function
    ''' <summary>
    ''' Returns Text once plus Repeatnum more copies, so Repeat("ab", 2) is "ababab", and a count of
    ''' 0 or less returns Text alone.
    ''' </summary>
    Function Repeat(ByVal Text As String, ByVal Repeatnum As Long)
        Dim s As String = Text
        For i As Long = 1 To Repeatnum
            s = s & Text
        Next
        Return s
    End Function
    ''' <summary>
    ''' Converts each line that is numeric after trimming with ConverNumber.baseN2dec in base 2, and
    ''' passes the untrimmed line. The IsNumeric test also lets through lines such as "12" or "3.5".
    ''' If the conversion throws, the Catch returns the whole input unchanged.
    ''' </summary>
    Function BIN2DEC_lbyl(ByVal TextA As String) As String
        Try
            Dim MStr As String = ""
            Dim TextSplit() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(TextSplit) To UBound(TextSplit)
                If IsNumeric(Trim(TextSplit(i))) Then
                    TextSplit(i) = ConverNumber.baseN2dec(TextSplit(i), 2)
                End If
            Next
            MStr = Join(TextSplit, vbNewLine)
            Return MStr
        Catch ex As Exception
            Return TextA
        End Try
    End Function
    ''' <summary>
    ''' Removes line number b, counted from 1, and keeps all lines when the number is out of range.
    ''' Removing the only line leaves MStr empty, so Mid gets a negative length and throws, and the
    ''' Catch returns an empty string.
    ''' </summary>
    Function DeleteLine(ByVal a, ByVal b) As String
        Try
            Dim MStr As String = ""
            Dim TextSplit() As String = Split(a, vbNewLine)
            For i As Long = LBound(TextSplit) To UBound(TextSplit)
                If Val(b) = i + 1 Then

                Else
                    MStr &= TextSplit(i) & vbNewLine
                End If
            Next
            MStr = Mid(MStr, 1, MStr.Length - 2)
            Return MStr
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Turns each numeric line into hex, so "255" becomes "FF"; a throw anywhere returns the input
    ''' unchanged.
    ''' </summary>
    Function Dec2HEX_lbyl(ByVal TextA As String) As String
        Try
            Dim MStr As String = ""
            Dim TextSplit() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(TextSplit) To UBound(TextSplit)
                If IsNumeric(Trim(TextSplit(i))) Then
                    TextSplit(i) = Hex(TextSplit(i))
                End If
            Next
            MStr = Join(TextSplit, vbNewLine)
            Return MStr
        Catch ex As Exception
            Return TextA
        End Try
    End Function
    ''' <summary>
    ''' Removes lines that are exactly empty; lines of only spaces stay, unlike in ClearFree. If no
    ''' line is kept, Mid gets a negative length, and the Catch sets the result to an empty string.
    ''' </summary>
    Function DELFREElbyl(ByVal TextA As String)
        Dim MStr = ""
        Dim TextSplit() As String = Split(TextA, vbNewLine)
        For i As Long = LBound(TextSplit) To UBound(TextSplit)
            If TextSplit(i) = "" Then

            Else
                MStr &= TextSplit(i) & vbNewLine
            End If
        Next
        Try
            MStr = Mid(MStr, 1, MStr.Length - 2)
        Catch ex As Exception
            MStr = ""
        End Try
        Return MStr
    End Function
    ''' <summary>
    ''' Appends the decoded bytes to each non-blank line, the suffix counterpart of SetLeft_lbylHEX.
    ''' </summary>
    Function SetRight_lbylHEX(ByVal expression As String, ByVal HexText As String) As String
        Dim result As String = ""
        If Trim(expression) = "" Then
            result = expression
        ElseIf Trim(HexText) = "" Then
            result = expression
        Else
            Dim value As String = hex2ascii(Replace(HexText, " ", ""))
            Dim b() As String = Split(expression, vbNewLine)
            For a As Integer = LBound(b) To UBound(b)
                If Trim(b(a)) = "" Then
                Else
                    b(a) = b(a) & value
                End If

            Next
            result = Join(b, vbNewLine)
        End If
        Return result
    End Function
    Function GetLine(ByVal a, ByVal b) As String
        Try
            Dim MStr As String = ""
            Dim TextSplit() As String = Split(a, vbNewLine)
            For i As Long = LBound(TextSplit) To UBound(TextSplit)
                If Val(b) = i + 1 Then
                    MStr = TextSplit(i)
                Else

                End If
            Next
            Return MStr
        Catch ex As Exception
            Return a
        End Try
    End Function
    ''' <summary>
    ''' Tests the lowest bit, which works for negatives in two's complement too: -3 And 1 is 1, so
    ''' -3 is odd.
    ''' </summary>
    Function isEven(ByVal n As Integer) As Boolean
        Dim rtn As Boolean = True
        If ((n And 1) <> 0) Then rtn = False
        Return rtn
    End Function
    ''' <summary>
    ''' Replaces each whole line that contains FindText with Text. String.Contains compares
    ''' case-sensitively, whatever the Option Compare setting.
    ''' </summary>
    Function lbyl_equal_ifconsist(ByVal TextA As String, ByVal FindText As String, ByVal Text As String)
        Try
            Dim MStr As String = ""
            Dim TextB() As String = Split(TextA, vbNewLine)

            For i As Long = LBound(TextB) To UBound(TextB)
                If TextB(i).Contains(FindText) Then
                    TextB(i) = Text
                End If
            Next
            MStr = Join(TextB, vbNewLine)
            Return MStr
        Catch ex As Exception
            Return TextA
        End Try
    End Function

    ''' <summary>
    ''' Returns stringx from position start, counted from 1, with length characters removed from the
    ''' end: "abcdef" with 2 and 1 gives "bcde". A start below 1 makes the first Mid throw, and the
    ''' whole string is used instead. A length larger than what remains makes the second Mid throw,
    ''' which is not caught here.
    ''' </summary>
    Function substr(ByVal stringx As String, ByVal start As Long, Optional ByVal length As Long = 0)
        Dim rest As Object
        Try
            rest = Mid(stringx, start)
        Catch ex As Exception
            rest = stringx
        End Try
        rest = Mid(rest, 1, Len(rest) - length)
        Return rest
    End Function
    ''' <summary>
    ''' Lists files under SearchDir and all its subfolders that match any of the ";"-separated
    ''' patterns, one full path per line. Each pattern is searched separately, so a file matching
    ''' two patterns appears twice. A subfolder's result is a multi-line string added as one entry,
    ''' and the final join flattens it into the same list. An error from listing the subfolders of
    ''' the folder passed in reaches the caller.
    ''' </summary>
    Function SearchFile(ByVal SearchDir As String, ByVal searchFileName As String) As String
        Dim out As New List(Of String)

        Dim tmpstr = ""
        For Each se As String In Split(searchFileName, ";")
            Try
                Dim ff = New IO.DirectoryInfo(SearchDir).GetFiles(se, SearchOption.TopDirectoryOnly)
                For Each thisFile As IO.FileInfo In ff
                    out.Add(thisFile.FullName)
                Next
            Catch ex As Exception

            End Try
        Next
        For Each foundDirectory As IO.DirectoryInfo In _
                New IO.DirectoryInfo(SearchDir).GetDirectories("*")
            ' A subfolder that cannot be listed is skipped, and the search goes on.
            Dim found As String = ""
            Try
                found = SearchFile(foundDirectory.FullName, searchFileName)
            Catch ex As Exception

            End Try
            If found <> "" Then out.Add(found)
        Next

        For Each x In out
            ' IIf adds a separator only once tmpstr holds text, so no break comes before the first
            ' path.
            tmpstr &= IIf(String.IsNullOrEmpty(tmpstr), "", vbNewLine) & x
        Next
        Return tmpstr
    End Function
    Function GetFiles(ByVal SearchDir As String) As String
        Dim out As New List(Of String)
        Dim tmpstr = ""
        For Each foundDirectory As IO.DirectoryInfo In _
                New IO.DirectoryInfo(SearchDir).GetDirectories("*")

        Next
        ' Lists only files directly in SearchDir, as full paths joined by CR LF.
        Dim ff = New IO.DirectoryInfo(SearchDir).GetFiles("*", SearchOption.TopDirectoryOnly)
        For Each thisFile As IO.FileInfo In ff
            out.Add(thisFile.FullName)
        Next

        For Each x In out
            tmpstr &= IIf(String.IsNullOrEmpty(tmpstr), "", vbNewLine) & x
        Next
        Return tmpstr
    End Function
    ''' <summary>
    ''' Lists the full paths of SearchDir's immediate subfolders, one per line; a folder with none
    ''' gives an empty string.
    ''' </summary>
    Function GetDirs(ByVal SearchDir As String) As String
        Dim out As New List(Of String)
        Dim tmpstr = ""
        Dim dd = New IO.DirectoryInfo(SearchDir).GetDirectories("*")
        For Each foundDirectory As IO.DirectoryInfo In dd
            out.Add(foundDirectory.FullName)
        Next

        For Each x In out
            tmpstr &= IIf(String.IsNullOrEmpty(tmpstr), "", vbNewLine) & x
        Next
        Return tmpstr
    End Function
    ''' <summary>
    ''' Works like BIN2DEC_lbyl, but in base 8.
    ''' </summary>
    Function OCT2DEC_lbyl(ByVal TextA As String) As String
        Try
            Dim MStr As String = ""
            Dim TextSplit() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(TextSplit) To UBound(TextSplit)
                If IsNumeric(Trim(TextSplit(i))) Then
                    TextSplit(i) = ConverNumber.baseN2dec(TextSplit(i), 8)
                End If
            Next
            MStr = Join(TextSplit, vbNewLine)
            Return MStr
        Catch ex As Exception
            Return TextA
        End Try
    End Function
    ''' <summary>
    ''' Removes lines that are empty or hold only spaces and keeps the rest in order. When nothing
    ''' is kept, the Catch returns an empty string.
    ''' </summary>
    Function ClearFree(ByVal TextA As String) As String
        Try
            Dim MStr = ""
            Dim TextSpl() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(TextSpl) To UBound(TextSpl)
                If Not Len(Trim(TextSpl(i))) = 0 Then
                    MStr &= TextSpl(i) & vbNewLine
                Else
                End If
            Next
            MStr = Mid(MStr, 1, Len(MStr) - 2)
            Return MStr
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Decodes the listed percent escapes, and "+" to a space, by plain replacement in a fixed
    ''' order. Order matters here. The two-escape sequences such as %D8%A7 are replaced before the
    ''' single escapes further down; otherwise the later rule for %D8 would take the first half of
    ''' that sequence. "+" becomes a space first and "%2B" becomes "+" later, so an encoded plus
    ''' survives as "+".
    ''' </summary>
    Function ConvertNetChar(ByVal Text As String) As String
        ' Replace follows the project's Option Compare setting, so under binary comparison
        ' lowercase forms such as "%3a" stay as they are.
        Text = Replace(Text, "+", " ")
        Text = Replace(Text, "%3A", ":")
        Text = Replace(Text, "%3B", ";")
        Text = Replace(Text, "%2F", "/")
        Text = Replace(Text, "%3F", "?")
        Text = Replace(Text, "%3D", "=")
        Text = Replace(Text, "%D9%8E", "َ")
        Text = Replace(Text, "%D9%8B", "ً")
        Text = Replace(Text, "%D9%8F", "ُ")
        Text = Replace(Text, "%D9%8C", "ٌ")
        Text = Replace(Text, "%E2%80%98", "‘")
        Text = Replace(Text, "%C3%B7", "÷")
        Text = Replace(Text, "%C3%97", "×")
        Text = Replace(Text, "%D8%9B", "؛")
        Text = Replace(Text, "%3C", "<")
        Text = Replace(Text, "%3E", ">")
        Text = Replace(Text, "%D9%90", "ِ")
        Text = Replace(Text, "%D9%8D", "ٍ")
        Text = Replace(Text, "%5D", "]")
        Text = Replace(Text, "%5B", "[")
        Text = Replace(Text, "%D9%80", "ـ")
        Text = Replace(Text, "%D8%8C", "،")
        Text = Replace(Text, "%2F", "/")
        Text = Replace(Text, "%3A", ":")
        Text = Replace(Text, "%22", Chr(34))
        Text = Replace(Text, "%7C", "|")
        Text = Replace(Text, "%7E", "~")
        Text = Replace(Text, "%D9%92", "ْ")
        Text = Replace(Text, "%7D", "}")
        Text = Replace(Text, "%7B", "{")
        Text = Replace(Text, "%E2%80%99", "’")
        Text = Replace(Text, "%2C", ",")
        Text = Replace(Text, "%D8%9F", "؟")
        Text = Replace(Text, "%D9%91", "ّ")
        Text = Replace(Text, "%21", "!")
        Text = Replace(Text, "%40", "@")
        Text = Replace(Text, "%23", "#")
        Text = Replace(Text, "%24", "$")
        Text = Replace(Text, "%5E", "^")
        Text = Replace(Text, "%26", "&")
        Text = Replace(Text, "%2A", "*")
        Text = Replace(Text, "%2B", "+")
        Text = Replace(Text, "%3D", "=")

        Text = Replace(Text, "%D8%A7", "ا")
        Text = Replace(Text, "%D8%A3", "أ")
        Text = Replace(Text, "%D8%A5", "إ")
        Text = Replace(Text, "%D8%A8", "ب")
        Text = Replace(Text, "%D8%AA", "ت")
        Text = Replace(Text, "%D8%AB", "ث")
        Text = Replace(Text, "%D8%AC", "ج")
        Text = Replace(Text, "%D8%AD", "ح")
        Text = Replace(Text, "%D8%AE", "خ")
        Text = Replace(Text, "%D8%AF", "د")
        Text = Replace(Text, "%D8%B0", "ذ")
        Text = Replace(Text, "%D8%B1", "ر")
        Text = Replace(Text, "%D8%B2", "ز")
        Text = Replace(Text, "%D8%B3", "س")
        Text = Replace(Text, "%D8%B4", "ش")
        Text = Replace(Text, "%D8%B5", "ص")
        Text = Replace(Text, "%D8%B6", "ض")
        Text = Replace(Text, "%D8%B7", "ط")
        Text = Replace(Text, "%D8%B8", "ظ")
        Text = Replace(Text, "%D8%B9", "ع")
        Text = Replace(Text, "%D8%BA", "غ")
        Text = Replace(Text, "%D9%81", "ف")
        Text = Replace(Text, "%D9%82", "ق")
        Text = Replace(Text, "%D9%83", "ك")
        Text = Replace(Text, "%D9%84", "ل")
        Text = Replace(Text, "%D9%85", "م")
        Text = Replace(Text, "%D9%86", "ن")
        Text = Replace(Text, "%D9%87", "ه")
        Text = Replace(Text, "%D9%88", "و")
        Text = Replace(Text, "%D9%8A", "ي")
        Text = Replace(Text, "%D8%A6", "ئ")
        Text = Replace(Text, "%D8%A1", "ء")
        Text = Replace(Text, "%D8%A4", "ؤ")
        Text = Replace(Text, "%D9%89", "ى")
        Text = Replace(Text, "%D8%A9", "ة")
        Text = Replace(Text, "%C7", "ا")

        Text = Replace(Text, "%C3", "أ")
        Text = Replace(Text, "%C5", "إ")

        Text = Replace(Text, "%C8", "ب")

        Text = Replace(Text, "%CA", "ت")
        Text = Replace(Text, "%CB", "ث")
        Text = Replace(Text, "%CC", "ج")
        Text = Replace(Text, "%CD", "ح")
        Text = Replace(Text, "%CE", "خ")
        Text = Replace(Text, "%CF", "د")
        Text = Replace(Text, "%D0", "ذ")
        Text = Replace(Text, "%D1", "ر")
        Text = Replace(Text, "%D2", "ز")
        Text = Replace(Text, "%D3", "س")
        Text = Replace(Text, "%D4", "ش")
        Text = Replace(Text, "%D5", "ص")
        Text = Replace(Text, "%D6", "ض")
        Text = Replace(Text, "%D8", "ط")
        Text = Replace(Text, "%D9", "ظ")
        Text = Replace(Text, "%DA", "ع")
        Text = Replace(Text, "%DB", "غ")
        Text = Replace(Text, "%DD", "ف")
        Text = Replace(Text, "%DE", "ق")

        Text = Replace(Text, "%DF", "ك")
        Text = Replace(Text, "%E1", "ل")
        Text = Replace(Text, "%E3", "م")
        Text = Replace(Text, "%E4", "ن")
        Text = Replace(Text, "%E5", "ه")
        Text = Replace(Text, "%E6", "و")
        Text = Replace(Text, "%ED", "ي")

        Text = Replace(Text, "%C6", "ئ")
        Text = Replace(Text, "%C1", "ء")
        Text = Replace(Text, "%C4", "ؤ")
        Text = Replace(Text, "%EC", "ى")
        Text = Replace(Text, "%C9", "ة")

        Text = Replace(Text, "%C7", "ا")
        ' "%25" comes last, so an escaped percent sign is not read again as part of an escape.
        Text = Replace(Text, "%25", "%")

        Return Text
    End Function
    ''' <summary>
    ''' Keeps only lines that do not contain b anywhere. Math.Max holds Mid's length at zero when
    ''' every line is removed, so the result is an empty string instead of an error.
    ''' </summary>
    Function RemoveLinethatexists(ByVal a, ByVal b) As String
        Try
            Dim MStr As String = ""
            Dim TextSplit() As String = Split(a, vbNewLine)
            For i As Long = LBound(TextSplit) To UBound(TextSplit)
                If InStr(TextSplit(i), b) Then
                Else
                    MStr &= TextSplit(i) & vbNewLine
                End If
            Next
            MStr = Mid(MStr, 1, Math.Max(MStr.Length - 2, 0))
            Return MStr
        Catch ex As Exception
            Return a
        End Try
    End Function
    ''' <summary>
    ''' Keeps only lines that contain b, with the same guard for an empty result.
    ''' </summary>
    Function RemoveLinethatNotexists(ByVal a, ByVal b) As String
        Try
            Dim MStr As String = ""
            Dim TextSplit() As String = Split(a, vbNewLine)
            For i As Long = LBound(TextSplit) To UBound(TextSplit)
                If InStr(TextSplit(i), b) Then
                    MStr &= TextSplit(i) & vbNewLine
                Else
                End If
            Next
            MStr = Mid(MStr, 1, Math.Max(MStr.Length - 2, 0))
            Return MStr
        Catch ex As Exception
            Return a
        End Try
    End Function
    ''' <summary>
    ''' Removes lines that start with b when SS is True, or end with b when SS is False.
    ''' </summary>
    Function RemoveLinethatstarts(ByVal a As String, ByVal b As String, ByVal SS As Boolean) As String
        Try
            Dim MStr As String = ""
            Dim TextSplit() As String = Split(a, vbNewLine)
            For i As Long = LBound(TextSplit) To UBound(TextSplit)
                If (TextSplit(i).StartsWith(b) And SS) Or (TextSplit(i).EndsWith(b) And Not SS) Then
                Else
                    MStr &= TextSplit(i) & vbNewLine
                End If
            Next
            MStr = Mid(MStr, 1, Math.Max(MStr.Length - 2, 0))
            Return MStr
        Catch ex As Exception
            Return a
        End Try
    End Function
    ''' <summary>
    ''' Keeps only the lines that RemoveLinethatstarts would remove, using the same SS switch.
    ''' </summary>
    Function RemoveLinethatXstarts(ByVal a As String, ByVal b As String, ByVal SS As Boolean) As String
        Try
            Dim MStr As String = ""
            Dim TextSplit() As String = Split(a, vbNewLine)
            For i As Long = LBound(TextSplit) To UBound(TextSplit)
                If (TextSplit(i).StartsWith(b) And SS) Or (TextSplit(i).EndsWith(b) And Not SS) Then
                    MStr &= TextSplit(i) & vbNewLine
                Else
                End If
            Next
            MStr = Mid(MStr, 1, Math.Max(MStr.Length - 2, 0))
            Return MStr
        Catch ex As Exception
            Return a
        End Try
    End Function
End Module
