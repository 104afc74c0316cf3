Option Compare Text
''' <summary>
''' Option Compare Text applies to every string = and &lt;&gt; in this file, so keywords, variable
''' names and built-in names match in any letter case.
''' </summary>
Public Class LangGomma
    Public Event Changed(ByVal e As String)
    Public Structure FC
        Public Name As String
        Public Code As String
        Public Argments As List(Of ItemData)
    End Structure
    Public Functions As New List(Of LangGomma.FC)
    Public Types As New List(Of LangGomma.FC)
    Dim _data As String
    ''' <summary>
    ''' Setting data while the worker runs sends the value through ReportProgress, and
    ''' ProgressChanged then raises Changed on the UI thread. Outside a run the value is only
    ''' stored.
    ''' </summary>
    Public Property DATA
        Get
            Return (_data)

        End Get
        Set(ByVal value)
            _data = value


            Rubinback.WorkerReportsProgress = True
            ' A failed report is ignored so the script keeps running.
            Try

                If Rubinback.IsBusy Then Rubinback.ReportProgress(0, _data)

            Catch ex As Exception
            End Try

        End Set
    End Property
    Public Varaible As New List(Of ItemData)

    ''' <summary>
    ''' The name data is sent to DATA so its value reaches Changed. Option Compare Text makes names
    ''' case-insensitive, so Data and DATA are the same variable. An existing name is updated in
    ''' place.
    ''' </summary>
    Sub AddVari(ByVal Name As String, ByVal Datax As Object)
        If Name = "data" Then
            DATA = (Datax)
            Exit Sub

        End If
        For Each i As ItemData In Varaible
            If i.Name = Name Then
                i.Data = (Datax)
                Exit Sub

            End If

        Next
        Varaible.Add(New ItemData(Name, Datax))

    End Sub
    Sub DelVari(ByVal Name As String)
        For Each i As ItemData In Varaible
            If i.Name = Name Then
                ' Leave the loop right after Remove, because continuing a For Each over a list
                ' that has just changed throws InvalidOperationException.
                Varaible.Remove(i)
                Exit Sub

            End If

        Next

    End Sub
    Function GetVari(ByVal Name As String)


        If Name = "data" Then
            Return DATA

        End If

        For Each i As ItemData In Varaible
            If i.Name = Name Then
                Return (i.Data)

            End If

        Next
        ' An unknown name yields 0 instead of an error.
        Return 0

    End Function
    Function ChkVari(ByVal Name As String) As Boolean
        If Name = "data" Then


            Return (True)

        End If
        For Each i As ItemData In Varaible
            If i.Name = Name Then
                Return (True)

            End If

        Next

        Return (False)

    End Function

    WithEvents Rubinback As New System.ComponentModel.BackgroundWorker
    Dim Pri As ProgressBar
    Sub PrepareCode(ByVal AllCodes As String, ByVal Progress_B As ProgressBar)
        Dim mOutputS As String = GetImpotantCode(AllCodes)
        GetFunctions(mOutputS)
        GetTypes(mOutputS)
        Pri = Progress_B
        If Me.Rubinback.IsBusy = True Then
            MessageBox.Show("finish Last Process ,first.")
            Exit Sub

        End If
        ' ReportProgress throws InvalidOperationException unless this is true.
        Rubinback.WorkerReportsProgress = True
        Me.Rubinback.RunWorkerAsync(mOutputS)

    End Sub
    ''' <summary>
    ''' Splits a line into words. Quoted text stays one word with its quotes. A space separates
    ''' words and is dropped. ",", "(", ")", "/", "\", "-", "+", "*" and "=" separate words and are
    ''' kept as words of their own. So x = "a b"+1 gives x, =, "a b", +, 1. "." is not a separator,
    ''' so 1..3 stays one word.
    ''' </summary>
    Function listofwords(ByVal nodes As String) As List(Of String)
        Dim myList As New List(Of String)
        Dim myword As String = ""
        Dim IsInText, IsJustword As Boolean
        Dim x2 As Long
        For Each x As Char In nodes


            ' Set after a doubled quote so that the second quote is not read again.
            If IsJustword = True Then
                IsJustword = False
                GoTo nexx
            End If

            If IsInText = True Then

                If x = """" Then
                    If Mid(Command(), x2 + 1, 1) = """" Then
                        myword = myword & x
                        myword = myword & x
                        IsJustword = True
                    Else
                        IsInText = False

                        myword = myword & x
                        If myword <> "" Then myList.Add(myword)
                        myword = ""
                        GoTo nexx

                    End If
                Else

                    myword = myword & x

                End If

            End If

            If IsInText = False Then


                If x = """" Then
                    IsInText = True
                    myword = """"
                    GoTo nexx
                End If
                If Not (x = " " Or x = "," Or x = "(" Or
x = ")" Or x = "/" Or x = "\" Or x = "-" Or x = "+" Or
x = "*" Or _
x = "=") Then

                    myword = myword & x
                Else
                    If myword <> "" Then myList.Add(myword)
                    myword = ""

                    If x <> " " Then myList.Add(x)

                End If

            End If
            x2 += 1

nexx:
        Next
        If myword <> "" Then
            myList.Add(myword)
            myword = ""

        End If
        ' Empty input yields a one-element list holding the input, so element 0 always exists.
        ' Element 1 exists only for lines with at least two words.
        If myList.Count = 0 Then myList.Add(nodes)
        Return myList

    End Function
    ''' <summary>
    ''' For a header such as Function: Add(a, b), the first word after HeadA becomes Name. Each
    ''' later pair of words becomes an ItemData named by the second word, holding the first as data.
    ''' Here that gives a holding "(" and b holding ",", and the closing ")" is left unpaired.
    ''' </summary>
    Function getheader(ByVal HeadA As String, ByVal line As String) As LangGomma.FC
        Dim arg As New List(Of ItemData)
        Dim flagd As Integer
        Dim Heade, dataValue As String
        Heade = ""
        dataValue = ""
        For Each i As String In listofwords(line)
            If i = HeadA Then

            ElseIf Heade <> "" Then
                If flagd = 1 Then
                    arg.Add(New ItemData(i, dataValue))
                    flagd = 0

                ElseIf flagd = 0 Then
                    dataValue = i
                    flagd = 1

                End If
            Else
                If Heade = "" Then

                    Heade = i

                End If
            End If

        Next
        Return (New LangGomma.FC With {.Name = Heade, .Argments = arg})
    End Function
    ''' <summary>
    ''' Collects the lines between a Function: header and the next end Function as that function's
    ''' Code, with a line break before each line. Checking for the end line before appending, and
    ''' for the header after appending, keeps both marker lines out of Code.
    ''' </summary>
    Sub GetFunctions(ByVal Nodes As String)
        Dim start As Boolean
        Dim sp As String() = Split(Nodes, vbNewLine)
        Dim r As LangGomma.FC
        Dim pro As String = ""

        For Each i As String In sp
            If listofwords(i)(0) = "end" AndAlso listofwords(i)(1) = "Function" Then
                Dim f As New LangGomma.FC
                ' FC is a structure, so f is a new copy; the Argments list is shared with r.
                f.Name = r.Name
                r.Code = pro
                f.Code = r.Code
                f.Argments = r.Argments

                Functions.Add(f)
                start = False
                pro = ""

            End If
            If start = True Then pro = pro & vbNewLine & i
            If listofwords(i)(0) = "Function:" Then
                r = getheader("Function:", i)
                start = True

            End If
        Next

    End Sub
    ''' <summary>
    ''' Works like GetFunctions, using Type: and end Type.
    ''' </summary>
    Sub GetTypes(ByVal Nodes As String)
        Dim start As Boolean
        Dim sp As String() = Split(Nodes, vbNewLine)
        Dim r As LangGomma.FC
        Dim pro As String = ""

        For Each i As String In sp
            If listofwords(i)(0) = "end" AndAlso listofwords(i)(1) = "Type" Then
                Dim f As New LangGomma.FC
                f.Name = r.Name
                r.Code = pro
                f.Code = r.Code
                f.Argments = r.Argments

                Types.Add(f)
                start = False
                pro = ""

            End If
            If start = True Then pro = pro & vbNewLine & i
            If listofwords(i)(0) = "Type:" Then
                r = getheader("Type:", i)
                start = True

            End If
        Next

    End Sub
    ''' <summary>
    ''' Runs the lines after the first SubMain: line; the scan stops at the first end Sub line.
    ''' </summary>
    Sub ProcessMain(ByVal Nodes As String)
        Dim start As Boolean
        Dim sp As String() = Split(Nodes, vbNewLine)
        Dim pro As String = ""


        For Each i As String In sp
            If listofwords(i)(0) = "end" AndAlso listofwords(i)(1) = "Sub" Then
                start = False
                Exit For
            End If
            If start = True Then pro = pro & vbNewLine & i

            If listofwords(i)(0) = "SubMain:" Then
                start = True

            End If

        Next

        ProcessCode(pro)

    End Sub
    Function ForPro(ByVal Nodes As String, ByVal Lng As Long)
        Dim start As Long
        Dim sp As String() = Split(Nodes, vbNewLine)
        Dim pro As String = ""
        Dim VarName As String = "I"
        Dim C As Integer
        Dim C1, C2 As Double


        For start = Lng To UBound(sp)
            Dim i As String = sp(start)
            If listofwords(i)(0) = "end" AndAlso listofwords(i)(1) = "loop" Then
                C = C - 1
                If C = 0 Then Exit For
            End If
            If C > 0 Then pro = pro & i & vbNewLine
            If listofwords(i)(0) = "for" Then
                C = C + 1
                If C = 1 Then
                    VarName = listofwords(i)(1)
                    ' Takes the text after the first from (any letter case) and splits it at "..".
                    ' For i from 2..4 the body runs three times, with i set to 2, 3 and 4. When
                    ' the start is above the end, the body never runs.
                    C1 = SplitCode(Split(i, "from", 2, CompareMethod.Text)(1), "..")(0)
                    C2 = SplitCode(Split(i, "from", 2, CompareMethod.Text)(1), "..")(1)
                End If


            End If
        Next
        For a = C1 To C2


            ' The loop variable is an ordinary variable. It overwrites any variable of that name
            ' and keeps its last value after the loop.
            AddVari(VarName, a)
            ProcessCode(pro)

        Next

        Return start
    End Function
    ''' <summary>
    ''' Runs lines in order. An if: or for line hands the whole text and the current index to ifPro
    ''' or ForPro. Any other non-empty line is either name = expression or an expression run for its
    ''' effect.
    ''' </summary>
    Sub ProcessCode(ByVal code As String)
        Dim Sp As String() = Split(code, vbNewLine)
        For x As Long = 0 To UBound(Sp)

            Dim i As String = Sp(x)
            If listofwords(i)(0) = "if:" Then
                ' Gives the evaluator the current variable list before a condition is evaluated.
                Veval.Varaible = Varaible
                x = ifPro(code, x)

            ElseIf listofwords(i)(0) = "for" Then
                Veval.Varaible = Varaible
                x = ForPro(code, x)


            Else
                If i <> "" Then
                    If listofwords(i).Count >= 2 Then
                        If listofwords(i)(1) = "=" Then
                            ' Splitting at the first "=" keeps any later "=" in the expression, so
                            ' s = "a=b" stores a=b.
                            AddVari(listofwords(i)(0), Runxode(Split(i, "=", 2, CompareMethod.Text)(1)))
                        Else : Runxode(i)
                        End If

                    Else : Runxode(i)

                    End If
                End If
                ' Reports how far through this text the run is: index 2 of 0..4 reports 50. Only
                ' plain lines report, and a single-line text reports nothing because the divisor
                ' would be zero.
                If (UBound(Sp)) > 0 Then Rubinback.ReportProgress((x / UBound(Sp)) * 100)
            End If

        Next

    End Sub
    Private Sub Rubinback_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Rubinback.DoWork

        ProcessMain(e.Argument)

    End Sub

    Private Sub Rubinback_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles Rubinback.ProgressChanged
        ' A report with no user state is a plain progress update for the bar. Any other state,
        ' empty text too, is a value set through data, and it goes to Changed.
        If e.UserState Is Nothing And Not Pri Is Nothing Then
            Pri.Value = e.ProgressPercentage
            Exit Sub

        End If

        RaiseEvent Changed(e.UserState)
    End Sub
    ''' <summary>
    ''' Runs a block starting at index Lng: if: with a condition, optional elseif: and else: lines,
    ''' closed by fi or end if. C tracks nesting, and only elseif: and else: at depth 1 belong to
    ''' this block. FindCon marks that a branch was chosen, and areadyfind that a later branch
    ''' keyword ended it, so only the first true branch is collected. Returns the index of the
    ''' closing line.
    ''' </summary>
    Function ifPro(ByVal code As String, ByVal Lng As Long) As Long
        Dim areadyfind As Boolean
        Dim C As Integer
        Dim FindCon As Boolean
        Dim sp As String() = Split(code, vbNewLine)
        Dim pro As String = ""
        Dim c2 As Long
        For c2 = Lng To UBound(sp)
            Dim i As String = sp(c2)

            If (listofwords(i)(0) = "elseif:" And C = 1) Then
                If FindCon = True Then
                    areadyfind = True
                    Continue For
                End If

                If Veval.ProcessCommand(Split(i, ":", 2)(1)) Then
                    FindCon = True
                    pro = ""
                    Continue For

                End If
            End If
            If listofwords(i)(0) = "else:" And C = 1 Then
                If FindCon = True Then
                    areadyfind = True
                    Continue For
                End If


                If FindCon = False Then
                    FindCon = True
                    pro = ""

                    Continue For

                End If

            End If
            If C > 0 Then

                If areadyfind = False And FindCon = True Then
                    pro = pro & i & vbNewLine
                End If

            End If

            If (listofwords(i)(0) = "fi") Or (listofwords(i)(0) = "end" AndAlso listofwords(i)(1) = "if") Then
                C = C - 1
                If C = 0 Then Exit For
            End If
            If listofwords(i)(0) = "if:" Then
                C = C + 1
                If C = 1 AndAlso Veval.ProcessCommand(Split(i, ":", 2, CompareMethod.Text)(1)) Then FindCon = True
            End If

        Next

        ProcessCode(pro)


        Return c2
    End Function
    ''' <summary>
    ''' Splits at charx outside quotes and trims each piece, so 1 .. 10 split at ".." gives 1 and
    ''' 10. Empty input returns Nothing, and an empty last piece is dropped.
    ''' </summary>
    Function SplitCode(ByVal Command As Object, ByVal charx As String) As List(Of String)
        Dim myList As New List(Of String)
        Dim myStr As String = ""
        If Command = "" Then Return Nothing
        Dim isinText As Boolean
        For i As Long = 1 To Command.Length
            If isinText Then
                If Mid(Command, i, 1) = """" Then
                    If Mid(Command, i + 1, 1) = """" Then

                        myStr = myStr & """"
                        myStr = myStr & """"
                        i += 1
                    Else

                        myStr = myStr & """"
                        isinText = False
                        GoTo nexx
                    End If
                Else
                    myStr = myStr & Mid(Command, i, 1)

                End If

            End If
            If isinText = False Then
                If Mid(Command, i, 1) = """" Then

                    isinText = True
                    myStr = myStr & Mid(Command, i, 1)

                Else
                    If Mid(Command, i, charx.Length) = charx Then
                        myList.Add(myStr.Trim)
                        ' Skips the rest of the separator; the loop step adds the final 1.
                        i += charx.Length - 1

                        myStr = ""
                    Else
                        myStr = myStr & Mid(Command, i, 1)

                    End If

                End If
            End If


nexx:

        Next
        If myStr <> "" Then myList.Add(myStr.Trim())

        Return myList

    End Function
    ''' <summary>
    ''' Trims each line and drops empty ones, so the runners never index a blank line. Each kept
    ''' line ends in a line break, so splitting the result leaves an empty last element.
    ''' </summary>
    Function GetImpotantCode(ByVal AllCode As String) As String
        Dim Spl As String() = Split(AllCode, vbNewLine)
        Dim mystr As String
        mystr = ""
        For Each i As String In Spl
            Dim ox As String

            ox = i.Trim.Trim(vbTab).Trim
            If ox <> "" Then mystr = mystr & ox & vbNewLine

        Next
        Return (mystr)

    End Function
    ''' <summary>
    ''' Splits an expression at unquoted ".", " " and "&amp;". Quoted text, including doubled
    ''' quotes, stays in one part. Strx is reset to a single element first.
    ''' </summary>
    Sub GetString(ByVal Command As Object, ByRef Strx() As Object)
        ReDim Strx(0)
        Dim isinText As Boolean

        Dim i As Long
        If Command = "" Then Exit Sub

        For i = 1 To Command.Length
            If isinText = True Then

                If Mid(Command, i, 1) = """" Then
                    If Mid(Command, i + 1, 1) = """" Then
                        Strx(UBound(Strx)) &= """"
                        Strx(UBound(Strx)) &= """"
                        i += 1
                    Else
                        Strx(UBound(Strx)) &= """"
                        isinText = False
                        GoTo nexx

                    End If
                Else
                    Strx(UBound(Strx)) &= Mid(Command, i, 1)

                End If

            End If
            If isinText = False Then

                If Mid(Command, i, 1) = """" Then
                    isinText = True
                    Strx(UBound(Strx)) &= Mid(Command, i, 1)

                Else
                    If Mid(Command, i, 1) = "." Or Mid(Command, i, 1) = " " Or Mid(Command, i, 1) = "&" Then 'size array
                        ' Only the last separator of a run makes a break, so "a" & b gives the two
                        ' parts "a" and b with no empty parts between them; a run before the
                        ' first part makes none.
                        If Strx(UBound(Strx)) = "" Or Mid(Command, i + 1, 1) = "." Or Mid(Command, i + 1, 1) = " " Or Mid(Command, i + 1, 1) = "&" Then

                        Else

                            ReDim Preserve Strx(UBound(Strx) + 1)

                        End If

                    Else : Strx(UBound(Strx)) &= Mid(Command, i, 1)

                    End If

                End If
            End If

nexx:

        Next

    End Sub
    ''' <summary>
    ''' Evaluates one expression. Variables are checked first, including name[index] on arrays. Then
    ''' analyzeCom chooses between joining text (1) and a call (2 or 0). An expression made of
    ''' several parts is evaluated part by part and joined as text.
    ''' </summary>
    Function Runxode(ByVal command)
        Dim fA As Object = ""

        For I1 As Integer = 0 To (Varaible.Count - 1)

            If command.Contains("[") And command.Contains("]") Then


                Try
                    If Varaible(I1).Name = Trim(command.ToString.Trim.Split("[")(0)) Then
                        ' The index is the text between the first "[" and the last character,
                        ' evaluated recursively, so it may be a variable, as in items[i].
                        Dim y As Long = Runxode(Mid(Split(command.ToString.Trim, "[", 2, CompareMethod.Text)(1), 1, Split(command.ToString.Trim, "[", 2, CompareMethod.Text)(1).Length - 1))
                        If IsArray(Varaible(I1).Data) Then
                            ' An out-of-range index or a non-array value falls through to the
                            ' other lookups; errors here are swallowed.
                            If UBound(Varaible(I1).Data) >= y Then
                                Return Varaible(I1).Data(y)

                            End If
                        End If

                    End If
                Catch ex As Exception
                    fA = ""

                End Try
            End If
            If Varaible(I1).Name = command Then

                Return (Varaible(I1).Data)

            End If


        Next

        ' Needed for data, which is held in DATA and not in the variable list.
        If ChkVari(command) = True Then Return GetVari(command)


        If analyzeCom(command) = 1 Then
            Dim Stx(0) As Object
            GetString(command, Stx)

            ' A nonzero upper bound means the expression had several parts.
            If UBound(Stx) Then
                For A As Long = LBound(Stx) To UBound(Stx)

                    fA = fA & Runxode(Stx(A))

                Next
            Else
                fA = GetFinalString(Stx(0))
            End If
        ElseIf analyzeCom(command) = 2 Or analyzeCom(command) = 0 Then

            Dim Stx2(0) As Object
            Debug.Print(command)
            GetString2(command, Stx2)

            If UBound(Stx2) Then


                For A As Long = LBound(Stx2) To UBound(Stx2)
                    fA = fA & Runxode(Stx2(A))

                Next
            Else
                Dim le(0) As Object
                Dim Head As Object = ""
                booline(command, le, Head)
                For A As Long = LBound(le) To UBound(le)
                    ' Empty arguments stay empty text instead of being evaluated.
                    If le(A) <> "" Then le(A) = Runxode(le(A))
                Next
                ' A failing built-in, such as one given a missing file or too few arguments,
                ' leaves the result as empty text.
                Try

                    fA = Runfunctionfinal(Head, le)

                Catch ex As Exception

                End Try

            End If

        End If
        Return fA

    End Function
    ''' <summary>
    ''' Splits one call into its name and raw argument texts. Head collects characters up to the
    ''' first "(" or space. C2 then records the form: 1 for name(args), 2 for name args. C counts
    ''' open parentheses. For left("abc", 2) this gives Head left and the arguments "abc" (quotes
    ''' kept) and 2. Strx always keeps at least one element.
    ''' </summary>
    Sub booline(ByVal command As Object, ByRef Strx() As Object, ByRef Head As Object)
        ReDim Strx(0)
        Dim isinText As Boolean
        Dim headfind As Boolean
        Dim i As Long
        Dim C, C2 As Integer
        For i = 1 To command.Length
            If isinText = True Then

                If Mid(command, i, 1) = """" Then
                    If Mid(command, i + 1, 1) = """" Then

                        Strx(UBound(Strx)) &= Mid(command, i, 1)
                        Strx(UBound(Strx)) &= Mid(command, i, 1)
                        i += 1
                    Else
                        isinText = False
                        Strx(UBound(Strx)) &= Mid(command, i, 1)
                        GoTo nexx

                    End If
                Else
                    Strx(UBound(Strx)) &= Mid(command, i, 1)

                End If

            End If
            If isinText = False Then
                If Mid(command, i, 1) = """" Then
                    isinText = True
                    Strx(UBound(Strx)) &= Mid(command, i, 1)

                Else

                    If Mid(command, i, 1) = "(" Then
                        C += 1
                        If C2 = 0 Then C2 = 1
                        If C2 = 1 Then
                            If C = 1 Then GoTo nexx
                        End If

                    ElseIf Mid(command, i, 1) = ")" Then
                        C -= 1
                        If C = 0 Then
                            If C2 = 1 Then GoTo nexx
                        End If

                    ElseIf Mid(command, i, 1) = " " Then
                        If C2 = 0 Then
                            ' A space followed by anything other than "(" or another space starts
                            ' the space-separated form, as in Msgbox "hi".
                            If Mid(command, i + 1, 1) <> "(" And Mid(command, i + 1, 1) <> " " Then C2 = 2

                        End If
                        If C2 = 0 Then C2 = 1
                    ElseIf Mid(command, i, 1) = "," Then
                        ' And binds tighter than Or here. A comma splits arguments inside the
                        ' outer parentheses of the name(args) form, or anywhere at depth 0. Commas
                        ' inside nested parentheses stay in the argument text.
                        If C = 1 And C2 = 1 Or C = 0 Or C2 = 2 And C = 0 Then


                            ReDim Preserve Strx(UBound(Strx) + 1)

                            GoTo nexx
                        End If
                    End If
                    If C2 = 0 Then
                        Head = Head & Mid(command, i, 1)
                    Else

                        If C2 <> 0 And Mid(command, i, 1) <> " " Then
                            headfind = True
                        End If

                    End If


                    ' The outer parentheses and the separating commas are not copied. Characters
                    ' inside nested parentheses are copied, so inner calls stay whole for the
                    ' recursive evaluation. Leading spaces of an argument are skipped until a
                    ' non-space character has been seen.
                    If (C <> 1 And C <> 0 And C2 = 1) Or headfind Then Strx(UBound(Strx)) &= Mid(command, i, 1)
                End If
            End If

nexx:

        Next

    End Sub

    ''' <summary>
    ''' Works like GetString, but a separator only breaks the expression at parenthesis depth 0
    ''' after the current part already holds a "(". So ucase("x") &amp; lcase("y") becomes two
    ''' calls, while Msgbox "a b" stays whole.
    ''' </summary>
    Sub GetString2(ByVal Command As Object, ByRef Strx() As Object)
        ReDim Strx(0)
        Dim isinText As Boolean
        Dim x As Long
        Dim i As Long
        If Command = "" Then Exit Sub

        For i = 1 To Command.Length
            If isinText = True Then

                If Mid(Command, i, 1) = """" Then
                    If Mid(Command, i + 1, 1) = """" Then
                        Strx(UBound(Strx)) &= """"
                        Strx(UBound(Strx)) &= """"
                        i += 1
                    Else
                        Strx(UBound(Strx)) &= """"
                        isinText = False
                        GoTo nexx

                    End If
                Else
                    Strx(UBound(Strx)) &= Mid(Command, i, 1)

                End If

            End If
            If isinText = False Then

                If Mid(Command, i, 1) = """" Then
                    isinText = True
                    Strx(UBound(Strx)) &= Mid(Command, i, 1)

                Else
                    If Mid(Command, i, 1) = "(" Then
                        x += 1
                        Strx(UBound(Strx)) &= Mid(Command, i, 1)
                        GoTo nexx
                    End If
                    If Mid(Command, i, 1) = ")" Then
                        x -= 1
                        Strx(UBound(Strx)) &= Mid(Command, i, 1)
                        GoTo nexx
                    End If

                    If Mid(Command, i, 1) = "." Or Mid(Command, i, 1) = " " Or Mid(Command, i, 1) = "&" Then 'size array

                        If x = 0 And InStr(Strx(UBound(Strx)), "(") <> 0 Then
                            If Mid(Command, i + 1, 1) = "." Or Mid(Command, i + 1, 1) = " " Or Mid(Command, i + 1, 1) = "&" Then

                            Else

                                ReDim Preserve Strx(UBound(Strx) + 1)

                            End If
                        Else : Strx(UBound(Strx)) &= Mid(Command, i, 1)
                        End If

                    Else : Strx(UBound(Strx)) &= Mid(Command, i, 1)

                    End If

                End If
            End If

nexx:
        Next

    End Sub
    ''' <summary>
    ''' Classifies an expression. 1 means text to join: empty, starting with a digit, or a quote,
    ''' "." or "&amp;" met before any space. 2 means a call: a "(", or a word followed by a space
    ''' and then a letter, digit or quote. 0 means neither, and Runxode treats it like 2. For
    ''' example, "abc" gives 1, a &amp; b gives 1, ucase(x) gives 2, Msgbox "hi" gives 2 and abc
    ''' gives 0.
    ''' </summary>
    Function analyzeCom(ByVal Command) As Integer
        Dim x As Integer = 0

        If Command = "" Then x = 1 : GoTo tttend
        Dim AllAZText As String = "abcdefghijklmnopqrstuvwxyz".ToUpper
        Dim IsInText As Boolean
        Dim x1 As Integer
        Dim j1 As Integer

        For i As Long = 1 To Command.Length
            If IsInText = True Then

                If Mid(Command, i, 1) = """" Then

                    If Mid(Command, i + 1, 1) = """" Then
                    Else
                        IsInText = False
                        GoTo nexx
                    End If
                End If
            End If
            If IsInText = False Then


                ' Only the first character is tested here. A leading digit makes the whole
                ' expression text, as in 3&x.
                If IsNumeric(Mid(Command, 1, 1)) Then x = 1 : GoTo tttend
                If j1 = 0 Then
                    If Mid(Command, i, 1) = """" Then
                        If x1 = 1 Then
                            x = 2 : GoTo tttend
                        End If
                        x = 1 : GoTo tttend


                    ElseIf IsNumeric(Mid(Command, i, 1)) Then
                        If x1 = 1 Then
                            x = 2 : GoTo tttend

                        End If

                    ElseIf Mid(Command, i, 1) = " " Then
                        x1 = 1

                    ElseIf Mid(Command, i, 1) = "(" Then
                        x = 2 : GoTo tttend

                    ElseIf Mid(Command, i, 1) = "." Or Mid(Command, i, 1) = "&" Then
                        x = 1 : GoTo tttend

                    ElseIf AllAZText.Contains(Mid(Command, i, 1).ToUpper) Then

                        If x1 = 1 Then x1 = 2
                    End If
                End If
            End If
nexx:
        Next
tttend:

        ' A space followed by a letter overrides an earlier 1, so a b.c counts as a call.
        If x1 = 2 Then x = 2
        Return x

    End Function
    ''' <summary>
    ''' Turns one literal into its value. Quotes are removed, a doubled quote inside quotes gives
    ''' one quote, and \n inside quotes gives a line break. Text outside quotes is copied as it is,
    ''' so "ab"cd gives abcd.
    ''' </summary>
    Function GetFinalString(ByVal Command)
        Dim isinText As Boolean
        Dim myS As Object = ""
        Dim i As Long
        If Command = "" Then Return myS

        For i = 1 To Command.Length
            If isinText = True Then

                If Mid(Command, i, 1) = """" Then
                    If Mid(Command, i + 1, 1) = """" Then
                        myS = myS & """"
                        i += 1
                    Else
                        isinText = False
                        GoTo nexx
                    End If
                Else


                    If Mid(Command, i, 1) = "\" Then

                        If Mid(Command, i + 1, 1) = "n" Then
                            myS = myS & vbNewLine
                            i += 1
                        Else

                            myS = myS & "\"
                            i += 1
                            GoTo nexx
                        End If

                    Else
                        myS = myS & Mid(Command, i, 1)
                    End If



                End If

            End If
            If isinText = False Then

                If Mid(Command, i, 1) = """" Then
                    isinText = True
                Else
                    myS = myS & Mid(Command, i, 1)

                End If
            End If
nexx:
        Next
        Return myS

    End Function
    ''' <summary>
    ''' Runs a built-in chosen by name. Option Compare Text makes the match case-insensitive, so
    ''' Left and left are the same call. Arguments arrive already evaluated. Reading an argument
    ''' that was not given throws, and Runxode turns that into empty text.
    ''' </summary>
    Public Function Runfunctionfinal(ByVal Head As Object, ByVal Syara() As Object)
        Dim Rn As Object = ""

        If Head = "Split" Then
            Rn = Split(Syara(0), Syara(1))
        ElseIf Head = "Msgbox" Then
            Rn = MsgBox(Syara(0))
        ElseIf Head = "split_lbyl" Then
            Rn = Splitlbyl(Syara(0), Syara(1), Syara(2))
        ElseIf Head = "Replace" Then
            ' Binary comparison makes this replace case-sensitive; ReplaceText uses Text
            ' comparison to ignore case.
            Rn = Replace(Syara(0), Syara(1), Syara(2), , , CompareMethod.Binary)

        ElseIf Head = "ReplaceText" Then
            Rn = Replace(Syara(0), Syara(1), Syara(2), , , CompareMethod.Text)
        ElseIf Head = "SearchFile" Then
            Rn = basTextEditor.SearchFile(Syara(0), Syara(1))
        ElseIf Head = "GetFiles" Then
            Rn = basTextEditor.GetFiles(Syara(0))
        ElseIf Head = "GetDirs" Then
            Rn = basTextEditor.GetDirs(Syara(0))

        ElseIf Head = "ConvertNetChar" Then
            Rn = basTextEditor.ConvertNetChar(Syara(0))
        ElseIf Head = "pcase" Then
            Rn = StrConv(Syara(0), VbStrConv.ProperCase)
        ElseIf Head = "wcase" Then
            Rn = basTextEditor.wcase(Syara(0))
        ElseIf Head = "ucase" Then
            Rn = UCase(Syara(0))
        ElseIf Head = "lcase" Then
            Rn = LCase(Syara(0))
        ElseIf Head = "LOWORD" Then
            Rn = basTextEditor.LOWORD(Syara(0))
        ElseIf Head = "HIWORD" Then
            Rn = basTextEditor.HIWORD(Syara(0))
        ElseIf Head = "LOBYTE" Then
            Rn = basTextEditor.LOBYTE(Syara(0))
        ElseIf Head = "HIBYTE" Then
            Rn = basTextEditor.HIBYTE(Syara(0))
        ElseIf Head = "MAKEWORD" Then


            Rn = basTextEditor.MAKEWORD(Syara(0), Syara(1))
        ElseIf Head = "MAKELONG" Then
            Rn = basTextEditor.MAKELONG(Syara(0), Syara(1))
        ElseIf Head = "left" Then
            Rn = Left(Syara(0), Syara(1))
        ElseIf Head = "mid" Then
            Rn = Mid(Syara(0), Syara(1), Syara(2))
        ElseIf Head = "right" Then
            Rn = Right(Syara(0), Syara(1))
        ElseIf Head = "BTOKB" Then
            ' Units step by 1024. BTOMB of 1048576 gives 1, and GBTOB of 2 gives 2147483648.
            Rn = Syara(0) / 1024
        ElseIf Head = "BTOMB" Then
            Rn = Syara(0) / 1024 / 1024
        ElseIf Head = "BTOGB" Then
            Rn = Syara(0) / 1024 / 1024 / 1024
        ElseIf Head = "BTOTB" Then
            Rn = Syara(0) / 1024 / 1024 / 1024 / 1024
        ElseIf Head = "KBTOB" Then
            Rn = Syara(0) * 1024
        ElseIf Head = "KBTOMB" Then
            Rn = Syara(0) / 1024

        ElseIf Head = "KBTOGB" Then
            Rn = Syara(0) / 1024 / 1024
        ElseIf Head = "KBTOTB" Then
            Rn = Syara(0) / 1024 / 1024 / 1024
        ElseIf Head = "MBTOB" Then
            Rn = Syara(0) * 1024 * 1024
        ElseIf Head = "MBTOKB" Then
            Rn = Syara(0) * 1024

        ElseIf Head = "MBTOGB" Then
            Rn = Syara(0) / 1024

        ElseIf Head = "MBTOTB" Then
            Rn = Syara(0) / 1024 / 1024
        ElseIf Head = "GBTOB" Then
            Rn = Syara(0) * 1024 * 1024 * 1024
        ElseIf Head = "GBTOKB" Then
            Rn = Syara(0) * 1024 * 1024

        ElseIf Head = "GBTOMB" Then
            Rn = Syara(0) * 1024

        ElseIf Head = "GBTOTB" Then
            Rn = Syara(0) / 1024
        ElseIf Head = "TBTOB" Then
            Rn = Syara(0) * 1024 * 1024 * 1024 * 1024
        ElseIf Head = "TBTOKB" Then
            Rn = Syara(0) * 1024 * 1024 * 1024

        ElseIf Head = "TBTOMB" Then
            Rn = Syara(0) * 1024 * 1024

        ElseIf Head = "TBTOGB" Then
            Rn = Syara(0) * 1024


        ElseIf Head = "RemoveLeftarray_lbyl" Then
            Rn = basTextEditor.RemoveLeftarray_lbyl(Syara(0), Syara(1))
        ElseIf Head = "RemoveRightarray" Then
            Rn = basTextEditor.RemoveRightarray(Syara(0), Syara(1))
        ElseIf Head = "RemoveRightarray_lbyl" Then
            Rn = basTextEditor.RemoveRightarray_lbyl(Syara(0), Syara(1))
        ElseIf Head = "RemoveLeftChar_lbyl" Then
            Rn = basTextEditor.RemoveLeftChar_lbyl(Syara(0))
        ElseIf Head = "RemoveRightChar_lbyl" Then
            Rn = basTextEditor.RemoveRightChar_lbyl(Syara(0))
        ElseIf Head = "RemoveLeftChar2_lbyl" Then
            Rn = basTextEditor.RemoveLeftChar2_lbyl(Syara(0), Syara(1))
        ElseIf Head = "RemoveRightChar2_lbyl" Then
            Rn = basTextEditor.RemoveRightChar2_lbyl(Syara(0), Syara(1))
        ElseIf Head = "ClearFree" Then
            Rn = basTextEditor.ClearFree(Syara(0))

        ElseIf Head = "SortArray" Then
            Rn = basTextEditor.SortArray(Syara(0))
        ElseIf Head = "CreateFile" Then
            Try
                ' Script strings turn a backslash followed by n into a line break, so a path such
                ' as C:\notes arrives as C:, a line break and otes. Putting "\n" back restores the
                ' name before it reaches the file system.
                My.Computer.FileSystem.WriteAllText(Syara(0).Replace(vbNewLine, "\n"), Syara(1), False, System.Text.Encoding.ASCII)

                Rn = (True)
            Catch ex As Exception
                Rn = (False)
            End Try
        ElseIf Head = "Restart" Then
            ' Matches true in any letter case. Application.Restart ends this instance, so nothing
            ' after it in the script runs.
            If Syara(0) = "true" Then

                Application.Restart()

            End If
        ElseIf Head = "Repeat" Then
            Rn = basTextEditor.Repeat(Syara(0), Syara(1))
        ElseIf Head = "numbering_lbyl" Then
            Rn = ConverNumber.numbering_lbyl(Syara(0), Syara(1))
        ElseIf Head = "DeleteLine" Then
            Rn = basTextEditor.DeleteLine(Syara(0), Syara(1))

        ElseIf Head = "Message" Then
            Rn = MsgBox(Syara(0), , "")
        ElseIf Head = "ReplaceContent" Then
            ' Reads and writes in the system default ANSI code page, unlike ReplaceBContent, which
            ' goes through OpenFile and SaveFile.
            System.IO.File.WriteAllText(Syara(0), Replace(System.IO.File.ReadAllText(Syara(0), System.Text.Encoding.Default), Syara(1), Syara(2), , , CompareMethod.Binary), System.Text.Encoding.Default)
        ElseIf Head = "ReplaceBContent" Then
            Call SaveFile(Syara(0), Replace(OpenFile(Syara(0)), Syara(1), Syara(2), , , CompareMethod.Binary))
        ElseIf Head = "OpenFile" Then
            Rn = OpenFile(Syara(0))

        ElseIf Head = "SaveFile" Then
            SaveFile(Syara(0), Syara(1))
        ElseIf Head = "SetRight_lbyl" Then
            Rn = basTextEditor.SetRight_lbyl(Syara(0), Syara(1))
        ElseIf Head = "joinlbyl" Then
            Rn = basTextEditor.joinlbyl(Syara(0), Syara(1), Syara(2))
        ElseIf Head = "JoinWithoutFreelbyl" Then
            Rn = basTextEditor.JoinWithoutFreelbyl(Syara(0), Syara(1), Syara(2))
        ElseIf Head = "GetSourceHTML" Then
            Rn = basTextEditor.GetSourceHTML(Syara(0))

        ElseIf Head = "OpenDialog" Then
            Dim fil As New OpenFileDialog
            fil.ShowDialog()
            Rn = (fil.FileName)
        ElseIf Head = "SaveDialog" Then
            Dim fil As New SaveFileDialog
            fil.ShowDialog()
            Rn = (fil.FileName)
        ElseIf Head = "SetLeft_lbyl" Then
            Rn = basTextEditor.SetLeft_lbyl(Syara(0), Syara(1))
        ElseIf Head = "SetRight_lbylHEX" Then
            Rn = basTextEditor.SetRight_lbylHEX(Syara(0), Syara(1))
        ElseIf Head = "SetLeft_lbylHEX" Then
            Rn = basTextEditor.SetLeft_lbylHEX(Syara(0), Syara(1))
        ElseIf Head = "ReplaceTextBin" Then
            Rn = basTextEditor.ReplaceTextBin(Syara(0), Syara(1), Syara(2))
        ElseIf Head = "ReplaceFirstText" Then
            Rn = basTextEditor.ReplaceFirstText(Syara(0), Syara(1), Syara(2))
        ElseIf Head = "ReplaceFirstTextHEX" Then
            Rn = basTextEditor.ReplaceFirstTextHEX(Syara(0), Syara(1), Syara(2))
        ElseIf Head = "ReplaceBetween" Then
            Rn = basTextEditor.ReplaceBetween(Syara(0), Syara(1), Syara(2), Syara(3))
        ElseIf Head = "lbyl_equal_ifconsist" Then
            Rn = basTextEditor.lbyl_equal_ifconsist(Syara(0), Syara(1), Syara(2))

        ElseIf Head = "ltrimlbyl" Then
            Rn = (basTextEditor.ltrimlbyl(Syara(0)))
        ElseIf Head = "rtrimlbyl" Then
            Rn = (basTextEditor.rtrimlbyl(Syara(0)))
        ElseIf Head = "trimlbyl" Then
            Rn = (basTextEditor.trimlbyl(Syara(0)))
        ElseIf Head = "strstr" Then
            ' The third argument is optional. With two arguments False is passed; with any other
            ' count the result stays empty text.
            If UBound(Syara) = 1 Then
                Rn = (basTextEditor.strstr(Syara(0), Syara(1), False))
            ElseIf UBound(Syara) = 2 Then
                Rn = (basTextEditor.strstr(Syara(0), Syara(1), Syara(2)))

            End If
        ElseIf Head = "strstrlbyl" Then
            If UBound(Syara) = 1 Then
                Rn = (basTextEditor.strstrlbyl(Syara(0), Syara(1), False))
            ElseIf UBound(Syara) = 2 Then
                Rn = (basTextEditor.strstrlbyl(Syara(0), Syara(1), Syara(2)))

            End If
        ElseIf Head = "substr" Then
            If UBound(Syara) = 1 Then
                Rn = (basTextEditor.substr(Syara(0), Syara(1), 0))
            ElseIf UBound(Syara) = 2 Then
                Rn = (basTextEditor.substr(Syara(0), Syara(1), Syara(2)))

            End If
        ElseIf Head = "substrlbyl" Then
            If UBound(Syara) = 1 Then
                Rn = (basTextEditor.substrlbyl(Syara(0), Syara(1), 0))
            ElseIf UBound(Syara) = 2 Then
                Rn = (basTextEditor.substrlbyl(Syara(0), Syara(1), Syara(2)))

            End If


        ElseIf Head = "StrDup" Then
            ' Val turns the count into a number, and StrDup repeats only the first character, so
            ' StrDup(3, "ab") gives aaa.
            Rn = (StrDup(CInt(Val(Syara(0))), Syara(1)))
        ElseIf Head = "ubound" Then
            Rn = UBound(Syara(0))

        ElseIf Head = "lbound" Then
            Rn = LBound(Syara(0))

        ElseIf Head = "Midlbyl" Then
            If UBound(Syara) = 1 Then
                Rn = basTextEditor.midlbyl(Syara(0), Syara(1), 0)
            ElseIf UBound(Syara) = 2 Then
                Rn = basTextEditor.midlbyl(Syara(0), Syara(1), Syara(2))
            End If
        ElseIf Head = "DeleteFreeLines" Then
            Rn = (basTextEditor.DELFREElbyl(Syara(0)))
        ElseIf Head = "LeftNumberinglbyl" Then
            Rn = (basTextEditor.LeftNumberinglbyl(Syara(0)))
        ElseIf Head = "RightNumberinglbyl" Then
            Rn = (basTextEditor.RightNumberinglbyl(Syara(0)))

        ElseIf Head = "StartProcess" Then
            Process.Start(Syara(0))

        ElseIf Head = "FileCopy" Then
            ' Restores "\n" in both paths, the same as CreateFile.
            My.Computer.FileSystem.CopyFile(Syara(0).Replace(vbNewLine, "\n"), Syara(1).Replace(vbNewLine, "\n"))
        ElseIf Head = "FileMove" Then
            My.Computer.FileSystem.MoveFile(Syara(0).Replace(vbNewLine, "\n"), Syara(1).Replace(vbNewLine, "\n"))
        ElseIf Head = "DOCODE" Then
            ' The argument has already been evaluated once, and its value is evaluated again.
            ' DOCODE("ucase(""a"")") first yields ucase("a") and then A.
            Rn = (Runxode(Syara(0)))

        ElseIf Head = "FileRename" Then
            Try
                If Syara(0) <> "" Then My.Computer.FileSystem.RenameFile(Syara(0).Replace(vbNewLine, "\n"), Syara(1).Replace(vbNewLine, "\n"))

            Catch ex As Exception
            End Try
        ElseIf Head = "GetFileName" Then
            Rn = (IO.Path.GetFileName(Syara(0)))
        ElseIf Head = "GetFileNameWithoutExtension" Then
            Rn = (IO.Path.GetFileNameWithoutExtension(Syara(0)))
        ElseIf Head = "GetExtension" Then
            Rn = (IO.Path.GetExtension(Syara(0)))
        ElseIf Head = "CreateDirectory" Then
            My.Computer.FileSystem.CreateDirectory(Syara(0).Replace(vbNewLine, "\n"))
        ElseIf Head = "CopyDirectory" Then
            My.Computer.FileSystem.CopyDirectory(Syara(0).Replace(vbNewLine, "\n"), Syara(1).Replace(vbNewLine, "\n"))

            Rn = (1)
        ElseIf Head = "MoveDirectory" Then
            My.Computer.FileSystem.MoveDirectory(Syara(0).Replace(vbNewLine, "\n"), Syara(1).Replace(vbNewLine, "\n"))
        ElseIf Head = "DeleteFile" Then
            My.Computer.FileSystem.DeleteFile(Syara(0).Replace(vbNewLine, "\n"))
        ElseIf Head = "DeleteDirectory" Then
            My.Computer.FileSystem.DeleteDirectory(Syara(0).Replace(vbNewLine, "\n"), FileIO.DeleteDirectoryOption.DeleteAllContents)
        ElseIf Head = "CombinePath" Then
            Rn = My.Computer.FileSystem.CombinePath(Syara(0).Replace(vbNewLine, "\n"), Syara(1).Replace(vbNewLine, "\n"))
        ElseIf Head = "DirectoryExists" Then
            Rn = My.Computer.FileSystem.DirectoryExists(Syara(0).Replace(vbNewLine, "\n"))
        ElseIf Head = "RenameDirectory" Then
            My.Computer.FileSystem.RenameDirectory(Syara(0).Replace(vbNewLine, "\n"), Syara(1).Replace(vbNewLine, "\n"))
        ElseIf Head = "len" Then
            Rn = Len(Syara(0))
        ElseIf Head = "Trim_lbyl" Then
            Rn = basTextEditor.Trim_lbyl(Syara(0))
        ElseIf Head = "RTrim_lbyl" Then
            Rn = basTextEditor.RTrim_lbyl(Syara(0))
        ElseIf Head = "LTrim_lbyl" Then
            Rn = basTextEditor.lTrim_lbyl(Syara(0))

        ElseIf Head = "Time" Then
            If Syara(0) <> "" Then
                ' A format string such as HH:mm formats the local time; an empty argument returns
                ' the time value itself.
                Rn = Format(My.Computer.Clock.LocalTime, Syara(0))
            Else
                Rn = My.Computer.Clock.LocalTime
            End If



        ElseIf Head = "CountLines" Then
            ' Splitting empty text returns one empty element, so empty text counts as 1 line; a, a
            ' line break, then b counts as 2.
            Rn = Split(Syara(0), vbNewLine).Length


        ElseIf Head = "asciitohex" Then
            Rn = ascii2hex(Syara(0))
        ElseIf Head = "hextoascii" Then
            Rn = hex2ascii(Syara(0))
        ElseIf Head = "asciitoBIN" Then
            Rn = ascii2BIN(Syara(0))
        ElseIf Head = "SetLine" Then
            Rn = SetLine(Syara(0), Syara(1), Syara(2))
        ElseIf Head = "GetLine" Then
            Rn = GetLine(Syara(0), Syara(1))

        ElseIf Head = "DectoHEX_lbyl" Then

            Rn = Dec2HEX_lbyl(Syara(0))

        ElseIf Head = "DectoOCT_lbyl" Then

            Rn = ConverNumber.Dec2OCT_lbyl(Syara(0))
        ElseIf Head = "DectoBIN_lbyl" Then

            Rn = ConverNumber.Dec2BIN_lbyl(Syara(0))
        ElseIf Head = "ConvertBases" Then

            Rn = ConverNumber.ConvertBases(Syara(0), Syara(1), Syara(2))
        ElseIf Head = "HEXtoBIN_lbyl" Then


            Rn = ConverNumber.HEX2BIN_lbyl(Syara(0))
        ElseIf Head = "HEXtoDEC_lbyl" Then

            Rn = ConverNumber.HEX2DEC_lbyl(Syara(0))
        ElseIf Head = "HEXtoOCT_lbyl" Then

            Rn = ConverNumber.HEX2OCT_lbyl(Syara(0))

        ElseIf Head = "OCTtoBIN_lbyl" Then


            Rn = ConverNumber.OCT2BIN_lbyl(Syara(0))

        ElseIf Head = "OCTtoDEC_lbyl" Then

            Rn = basTextEditor.OCT2DEC_lbyl(Syara(0))
        ElseIf Head = "OCTtoHEX_lbyl" Then

            Rn = ConverNumber.OCT2HEX_lbyl(Syara(0))
        ElseIf Head = "BINtoDEC_lbyl" Then


            Rn = basTextEditor.BIN2DEC_lbyl(Syara(0))
        ElseIf Head = "BINtoHEX_lbyl" Then


            Rn = BIN2HEX_lbyl(Syara(0))
        ElseIf Head = "BINtoOCT_lbyl" Then


            Rn = ConverNumber.BIN2OCT_lbyl(Syara(0))


        ElseIf Head = "isEven" Then
            Rn = basTextEditor.isEven(Syara(0))
        ElseIf Head = "allTextbutunaRepation" Then
            Rn = basTextEditor.allRepationbutuna(Syara(0))
        Else
            ' An unknown name returns its first argument. A bare word such as abc arrives here
            ' with one empty argument, so it evaluates to empty text.
            Rn = Syara(0)


        End If
        Return Rn

    End Function
    ''' <summary>
    ''' Converts each numeric line from base 2 to base 16 and leaves other lines as they are. Any
    ''' error returns the input unchanged.
    ''' </summary>
    Public Function BIN2HEX_lbyl(ByVal TextA As String) As String
        Try
            Dim sp As String() = Split(TextA, vbNewLine)
            For x As Long = LBound(sp) To UBound(sp)
                If IsNumeric(Trim(sp(x))) Then sp(x) = dec2baseN(baseN2dec(sp(x), 2), 16)
            Next
            Return Join(sp, vbNewLine)
        Catch ex As Exception
            Return TextA
        End Try

    End Function
    Sub SaveFile(ByVal filename As String, ByVal ASX As String)
        Dim oo As Integer
        oo = FreeFile()
        ' An empty file name writes nothing.
        If filename <> "" Then

            ' Binary mode overwrites an existing file without shortening it, so the old file is
            ' deleted first; otherwise the tail of a longer old file would remain.
            If IO.File.Exists(filename) Then Kill(filename)
            FileOpen(oo, filename, OpenMode.Binary, OpenAccess.Write)
            ' In Binary mode FilePut writes the string's characters with no length prefix.
            FilePut(oo, ASX)
            FileClose(oo)

        End If

    End Sub
    Function OpenFile(ByVal filename As String) As String
        Dim strDisplay As String = ""
        Dim gg As Integer
        gg = FreeFile()
        ' Binary mode would create a missing file, so a missing file reads as empty text instead.
        If filename <> "" AndAlso IO.File.Exists(filename) Then

            FileOpen(gg, filename, OpenMode.Binary, OpenAccess.Read, OpenShare.Shared)
            ' FileGet fills only as many characters as the string already holds, so the buffer is
            ' sized before the read.
            strDisplay = Space(LOF(1))
            FileGet(gg, strDisplay)
            FileClose(gg)
        End If
        ' FileGet leaves Nothing for an empty file; it is empty text too.
        Return If(strDisplay, "")

    End Function
    Dim Veval As New cEval
End Class
