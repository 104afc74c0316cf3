Option Compare Text
Option Strict Off
Option Explicit On
Public Class parser
    ''' <summary>
    ''' Token array shared by the evaluation routines. Index 0 is left empty by GetParts and tokens
    ''' start at 1, so in a flat expression the binary operators sit at even indices. Each reduction
    ''' overwrites a token and shortens the array, and at the end the remaining value is at index 1.
    ''' </summary>
    Dim Parts() As String
    ''' <summary>
    ''' Clamps negative input to zero and passes zero or positive input through, e.g., -3 gives 0
    ''' and 2.5 gives 2.5.
    ''' </summary>
    Private Function killminus(ByRef dblIn) As Object
        killminus = 0
        If dblIn >= 0 Then killminus = dblIn
        If dblIn < 0 Then killminus = 0
    End Function
    ''' <summary>
    ''' Returns the bitwise Not of its argument; a numeric argument is complemented as a Long, so 0
    ''' gives -1 and 1 gives -2. Eqv and Imp in BasicMathRoutine build on this value.
    ''' </summary>
    Function Notc(ByVal a) As Object
        Notc = 0
        Notc = Not a
        If a = 1 Then
            a = 0
        ElseIf a = 0 Then
            a = 1
        End If
    End Function
    ''' <summary>
    ''' Inverse hyperbolic sine via ln(v + sqrt(v² + 1)), which is real for every v; e.g., 0 gives
    ''' ln 1 = 0.
    ''' </summary>
    Private Function ASinH(ByRef value As Double) As Double
        ASinH = System.Math.Log(value + System.Math.Sqrt(value * value + 1))
    End Function

    ''' <summary>
    ''' Inverse hyperbolic cosine via ln(v + sqrt(v² − 1)); e.g., 1 gives 0. Below 1 the square root
    ''' is of a negative number and the result is NaN.
    ''' </summary>
    Private Function ACosH(ByRef value As Double) As Double
        ACosH = System.Math.Log(value + System.Math.Sqrt(value * value - 1))
    End Function

    ''' <summary>
    ''' Inverse hyperbolic tangent: for nonzero v, (1/v + 1)/(1/v − 1) equals (1 + v)/(1 − v), and
    ''' the result is half its logarithm. E.g., 0.5 gives ln 3 / 2 ≈ 0.5493; the formula needs |v|
    ''' &lt; 1.
    ''' </summary>
    Private Function ATanH(ByRef value As Double) As Double
        ATanH = System.Math.Log((1 / value + 1) / (1 / value - 1)) / 2
    End Function

    ''' <summary>
    ''' Inverse hyperbolic cotangent as half of ln((v + 1)/(v − 1)), real only for |v| &gt; 1; e.g.,
    ''' 3 gives ln 2 / 2 ≈ 0.3466.
    ''' </summary>
    Private Function ACotH(ByRef value As Double) As Double
        ACotH = System.Math.Log((value + 1) / (value - 1)) / 2
    End Function

    ''' <summary>
    ''' Inverse hyperbolic secant as ln((sqrt(1 − v²) + 1)/v), real for 0 &lt; v ≤ 1; e.g., 1 gives
    ''' ln 1 = 0.
    ''' </summary>
    Private Function ASecH(ByRef value As Double) As Double
        ASecH = System.Math.Log((System.Math.Sqrt(1 - value * value) + 1) / value)
    End Function

    ''' <summary>
    ''' Inverse hyperbolic cosecant. The Sign factor flips the square root for negative v so the
    ''' result keeps the sign of v, e.g., 1 gives ln(√2 + 1) ≈ 0.8814 and -1 gives about -0.8814.
    ''' </summary>
    Private Function ACscH(ByRef value As Double) As Double
        ACscH = System.Math.Log((System.Math.Sign(value) * System.Math.Sqrt(1 + value * value) + 1) / value)
    End Function

    ''' <summary>
    ''' Absolute value: negative input is negated, so -3 gives 3 and 4 stays 4.
    ''' </summary>
    Private Function Cminus(ByRef dblIn) As Object
        Cminus = 0
        If dblIn >= 0 Then Cminus = dblIn
        If dblIn < 0 Then Cminus = -dblIn
    End Function
    ''' <summary>
    ''' Mask table filled by MakeOnBits: entry i has bits 0 through i set (entry 2 is 7), and entry
    ''' 31 has every bit set.
    ''' </summary>
    Private OnBits(31) As Long
    ''' <summary>
    ''' Shifts a value left as a 32-bit pattern. Bit (31 − Shift) is tested first because it is the
    ''' bit that lands in the sign position. When it is clear, the masked low bits are multiplied by
    ''' 2^Shift, so 3 shifted by 2 gives 12. When it is set, bits 0 to (30 − Shift) are shifted and
    ''' the sign bit is added with Or, so &amp;H40000000 shifted by 1 gives -2147483648. Bits above
    ''' the sign position are dropped. Shift values from 0 to 30 keep both OnBits indexes in range.
    ''' </summary>
    Private Function LShiftLong(ByRef Value As Long, ByRef Shift As Integer) As Long
        ' Shift left by Shift bits
        Call MakeOnBits()

        ' Trim any high-value bits which will be shifted out.
        ' We cannot mask with OnBits(31 - Shift) because
        ' VB complains of an overflow error when multiplying the result
        ' by a value ≥ 4.

        ' Instead, check for any illegal bits in using 2 ^ (31 - Shift)
        If (Value And (2 ^ (31 - Shift))) Then
            ' We're losing bits
            LShiftLong = ((Value And OnBits(31 - (Shift + 1))) * 2 ^ Shift) Or &H80000000
        Else
            ' We're not losing bits
            LShiftLong = ((Value And OnBits(31 - Shift)) * 2 ^ Shift)
        End If
    End Function

    ''' <summary>
    ''' Shifts right without copying the sign bit down, treating the value as a 32-bit pattern. The
    ''' low bits, with the sign cleared, are divided by 2^Shift, and a set sign bit is brought back
    ''' separately at bit (31 − Shift). E.g., &amp;H80000000 shifted by 1 gives &amp;H40000000
    ''' (1073741824), and 16 shifted by 2 gives 4.
    ''' </summary>
    Private Function RShiftLong(ByRef Value As Long, ByRef Shift As Integer) As Long
        ' Shift right by Shift bits
        Dim hi As Long

        Call MakeOnBits()

        ' &H80000000 is an Integer literal that widens to a Long with every high bit set, so the
        ' test is true for a negative Long as well as for one with bit 31 set.
        If (Value And &H80000000) Then hi = &H40000000

        ' &H7FFFFFFE keeps only bits 1 to 30, so the sign bit and everything above it are removed
        ' before the integer division.
        RShiftLong = (Value And &H7FFFFFFE) \ (2 ^ Shift)
        ' Dividing 2^30 by 2^(Shift − 1) leaves the former sign bit at position 31 − Shift; with
        ' Shift 1 it stays at bit 30.
        RShiftLong = RShiftLong Or (hi \ (2 ^ (Shift - 1)))
    End Function

    ''' <summary>
    ''' Builds OnBits cumulatively: each pass adds 2^i to the running total, so entry i holds
    ''' 2^(i+1) − 1, giving 1, 3, 7, 15 for the first four entries.
    ''' </summary>
    Private Sub MakeOnBits()
        Dim i As Integer 'Loop counter.
        Dim Value As Long

        For i = 0 To 30
            Value = Value + 2 ^ i
            OnBits(i) = Value
        Next i
        ' After the loop the counter is 31, so this fills the last entry: 2^31 − 1 plus the
        ' widened &H80000000 gives -1, a mask with every bit set.
        OnBits(i) = Value + &H80000000
    End Sub
    ''' <summary>
    ''' Entry point. Returns the evaluated result as text, the message from ParseErr when the tokens
    ''' are rejected, or an empty string for empty input or any runtime error. A caller can tell a
    ''' message from a result only by its content. x and Y replace the names x and y in the
    ''' expression.
    ''' </summary>
    Public Function Parse(ByVal Text As String, Optional ByRef x As Double = 0, Optional ByRef Y As Double = 0) As String
        ' The handler also covers the helpers called below, none of which sets its own. An error
        ' anywhere while normalizing or reducing, such as a Decimal overflow in ChangeBase or a
        ' bad array index, ends at L0 with an empty string.
        On Error GoTo L0
        ' Only truly empty input is caught here. Input of spaces alone becomes empty after
        ' SlopToParse and is reported by ParseErr as having nothing to calculate.
        If Text = "" Then
            Parse = ""
            Exit Function
        End If

        ' Normalizes the raw text into tokens separated by single spaces, with constants, x and y
        ' already replaced by numbers; every later step depends on that spacing.
        Text = SlopToParse(Text, x, Y)
        ' ParseErr is run a second time to return its message; an empty string means the tokens
        ' passed every check.
        If Not ParseErr(Text) = "" Then
            Parse = ParseErr(Text)
            Exit Function
        End If
        ' Refills the shared Parts array from the normalized text, replacing whatever the previous
        ' call left.
        GetParts(Text, Parts)
        ChangeBase()
        ' Parts must be loaded and normalized before this call, because it reduces the array in
        ' place.
        Return DoOrderOfOperation()
L0:
        Return ""
    End Function
    ''' <summary>
    ''' Reduces Parts to one value: parenthesized groups and the functions applied to them first,
    ''' then everything left at top level. The value left at index 1 is returned.
    ''' </summary>
    Private Function DoOrderOfOperation() As String
        DoParentheses()
        ' Scanning from 0 in steps of 2 visits the even indices, where binary operators sit once
        ' slot 0 is empty. The upper bound is passed as an expression, so only BasicMathRoutine's
        ' copy shrinks.
        BasicMathRoutine(0, UBound(Parts))
        ' For a well-formed expression, only the empty slot 0 and the result at 1 remain after the
        ' full reduction.
        Return Parts(1)

    End Function
    ''' <summary>
    ''' Collapses parentheses one pair per pass, innermost first. E.g., '( 1 + ( 2 * 3 ) )' first
    ''' reduces '( 2 * 3 )' to 6 and removes that pair, then reduces '( 1 + 6 )' to 7. Start keeps
    ''' its value across passes; when no '(' remains, the scan for ')' finds none and Exit Do ends
    ''' the loop.
    ''' </summary>
    Private Sub DoParentheses()
        Dim i As Long
        Dim Start As Long
        Dim j As Long
        Do
            ' Start ends on the last '(' in the array, and the first ')' after it closes it, so
            ' the pair encloses no other parentheses.
            For j = 1 To UBound(Parts)
                If Parts(j) = "(" Then Start = j
            Next j
            If Start = 0 Then
                Exit Sub
            End If
            For j = Start To UBound(Parts)
                If Parts(j) = ")" Then
                    ' The scan starts at the '(' itself, which matches no operator, and steps by 2
                    ' through the operator slots inside the pair; j − 2 is the last operator
                    ' before the last operand. With '( 2 + 3 )' at indices 1 to 5 the range is 1
                    ' to 3, which leaves '( 5 )'.
                    Call BasicMathRoutine(Start, j - 2)
                    ' When a function name stood before the '(', DoFunctions has deleted it, which
                    ' shifts the '(' down one index, so Start follows it.
                    If DoFunctions(Start) = True Then Start = Start - 1
                    ' Removes the '(' by shifting every later token one place left and dropping
                    ' the duplicated last slot; the value now sits at Start and the ')' at Start +
                    ' 1.
                    For i = Start To UBound(Parts) - 1
                        Parts(i) = Parts(i + 1)
                    Next i
                    ReDim Preserve Parts(UBound(Parts) - 1)
                    ' Removes the ')' the same way, leaving the group's value in place of the
                    ' whole pair.
                    For i = Start + 1 To UBound(Parts) - 1
                        Parts(i) = Parts(i + 1)
                    Next i
                    ReDim Preserve Parts(UBound(Parts) - 1)
                    ' Rescans for the next innermost '(' because the indices have changed.
                    Continue Do
                End If
            Next j
            Exit Do
        Loop

    End Sub
    ''' <summary>
    ''' Arcsine from the identity asin v = atan(v / sqrt(1 − v²)); outside -1 to 1 the square root
    ''' is NaN.
    ''' </summary>
    Private Function ASin(ByRef value As Double) As Double
        If System.Math.Abs(value) <> 1 Then
            ASin = System.Math.Atan(value / System.Math.Sqrt(1 - value * value))
        Else
            ' At ±1 the identity would divide by zero, so ±π/2 is returned directly by sign.
            ASin = 1.5707963267949 * System.Math.Sign(value)
        End If
    End Function

    ''' <summary>
    ''' Arccosine as π/2 minus the same arctangent form of arcsine, giving results from 0 to π. The
    ''' endpoints are set directly: π for -1 and 0 for 1.
    ''' </summary>
    Private Function ACos(ByRef number As Double) As Double
        If System.Math.Abs(number) <> 1 Then
            ACos = 1.5707963267949 - System.Math.Atan(number / System.Math.Sqrt(1 - number * number))
        ElseIf number = -1 Then
            ACos = 3.14159265358979
        Else
            ACos = 0
        End If
    End Function

    ''' <summary>
    ''' Arccotangent as atan(1/v). A zero argument divides to positive infinity and yields π/2, and
    ''' negative arguments give negative results.
    ''' </summary>
    Private Function ACot(ByRef value As Double) As Double
        ACot = System.Math.Atan(1 / value)
    End Function

    ''' <summary>
    ''' Arcsecant as π/2 minus the arcsine of 1/v written with an arctangent, i.e., acos(1/v). At 1
    ''' the result is 0 and at -1 it is π; for |v| &lt; 1 the square root is NaN.
    ''' </summary>
    Private Function ASec(ByRef value As Double) As Double
        If System.Math.Abs(value) <> 1 Then
            ASec = 1.5707963267949 - System.Math.Atan(1 / value / System.Math.Sqrt(1 - 1 / (value * value)))
        Else
            ASec = 1.5707963267949 - 1.5707963267949 * System.Math.Sign(value)
        End If
    End Function

    ''' <summary>
    ''' Arccosecant as asin(1/v) in arctangent form. ±1 returns ±π/2 directly, and |v| &lt; 1 leaves
    ''' NaN.
    ''' </summary>
    Private Function ACsc(ByRef value As Double) As Double
        If System.Math.Abs(value) <> 1 Then
            ACsc = System.Math.Atan(1 / value / System.Math.Sqrt(1 - 1 / (value * value)))
        Else
            ACsc = 1.5707963267949 * System.Math.Sign(value)
        End If
    End Function
    ''' <summary>
    ''' Applies a named function to a group that DoParentheses has already reduced to '(' value ')'.
    ''' MostIn is the index of that '(', so a function name would sit at MostIn − 1 and the value at
    ''' MostIn + 1. When the name matches a case, the value is replaced by the result and every
    ''' later token shifts one place left, which deletes the name. Names compare case-insensitively,
    ''' so the lowercase 'sin' matches Case "Sin".
    ''' </summary>
    Private Function DoFunctions(ByRef MostIn As Long) As Boolean
        Dim i As Long
        ' When MostIn is 1, the empty slot 0 is examined and falls to Case Else.
        Select Case Parts(MostIn - 1)
            Case "Sin"
                ' Sin takes its argument in radians. The Double result is written back as text
                ' into the value slot, so 'sin ( 0 )' leaves '( 0 )'.
                Parts(MostIn + 1) = System.Math.Sin(Val(Parts(MostIn + 1)))
                ' Shifting from MostIn − 1 overwrites the function name, and the ReDim Preserve
                ' that follows drops the last slot, which is now a duplicate; every case repeats
                ' this step.
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                ' True tells DoParentheses that the '(' has moved to MostIn − 1.
                Return True
            Case "killminus"
                Parts(MostIn + 1) = killminus(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "Cos"
                Parts(MostIn + 1) = System.Math.Cos(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "Tan"
                Parts(MostIn + 1) = System.Math.Tan(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "Atan"
                Parts(MostIn + 1) = System.Math.Atan(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "atn"
                Parts(MostIn + 1) = System.Math.Atan(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "Exp"
                Parts(MostIn + 1) = System.Math.Exp(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "log"
                ' Math.Log is the natural logarithm, the same as 'ln'; 0 gives negative infinity
                ' and negative input gives NaN rather than an error.
                Parts(MostIn + 1) = System.Math.Log(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "Asin"
                ' Math.Asin returns NaN for arguments outside -1 to 1.
                Parts(MostIn + 1) = System.Math.Asin(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "acos"
                Parts(MostIn + 1) = ACos(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "acot"
                Parts(MostIn + 1) = ACot(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "asec"
                Parts(MostIn + 1) = ASec(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "acsc"
                Parts(MostIn + 1) = ACsc(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "asinh"
                Parts(MostIn + 1) = ASinH(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "acosh"
                Parts(MostIn + 1) = ACosH(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "atanh"
                Parts(MostIn + 1) = ATanH(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "acoth"
                Parts(MostIn + 1) = ACotH(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "asech"
                Parts(MostIn + 1) = ASecH(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "acsch"
                Parts(MostIn + 1) = ACscH(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "sqr"
                ' Same as 'sqrt'; negative input gives NaN.
                Parts(MostIn + 1) = System.Math.Sqrt(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "abs"
                Parts(MostIn + 1) = System.Math.Abs(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "floor"
                ' Rounds toward negative infinity, so -2.5 gives -3.
                Parts(MostIn + 1) = Floor(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "round"
                ' Math.Round without a mode rounds halves to even, so 2.5 gives 2 and 3.5 gives 4.
                Parts(MostIn + 1) = System.Math.Round(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "degrees"
                Parts(MostIn + 1) = DEGREES(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "even"
                Parts(MostIn + 1) = EVEN(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "Exp"
                Parts(MostIn + 1) = System.Math.Exp(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "fact"
                Parts(MostIn + 1) = FACT(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "int"
                ' Int rounds toward negative infinity, so -2.5 gives -3, unlike 'trunc'.
                Parts(MostIn + 1) = Microsoft.VisualBasic.Int(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "odd"
                Parts(MostIn + 1) = odd(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "radians"
                Parts(MostIn + 1) = Radians(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "sign"
                Parts(MostIn + 1) = SIGN(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "sqrt"
                Parts(MostIn + 1) = System.Math.Sqrt(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "trunc"
                Parts(MostIn + 1) = TRUNC(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "ln"
                Parts(MostIn + 1) = System.Math.Log(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "sinh"
                Parts(MostIn + 1) = HyperbolicSine(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "tanh"
                Parts(MostIn + 1) = HyperbolicTangent(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "sech"
                Parts(MostIn + 1) = HyperbolicSecant(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "coth"
                Parts(MostIn + 1) = HyperbolicCotangent(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "cosh"
                Parts(MostIn + 1) = System.Math.Cosh(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "cminus"
                Parts(MostIn + 1) = Cminus(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "not"
                ' Uses xNot: 0 gives '1', 5 gives '0', and -3 gives '2'.
                Parts(MostIn + 1) = xNot(Val(Parts(MostIn + 1)))
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case "cdec"
                ' A value outside Decimal's range raises an error here, which Parse turns into an
                ' empty result.
                Parts(MostIn + 1) = CType(Val(Parts(MostIn + 1)), Decimal)
                For i = MostIn - 1 To UBound(Parts) - 1
                    Parts(i) = Parts(i + 1)
                Next i
                ReDim Preserve Parts(UBound(Parts) - 1)
                Return True
            Case Else
                ' Any other token before the '(', such as an operator, the empty slot 0 or another
                ' '(', leaves Parts untouched.
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Reduces the binary operators whose slots lie between f and T, so f must have the parity of
    ''' the operator slots; f may be the opening '(' or slot 0, which match nothing. Passes run in
    ''' this order: ^ and =, then * and /, then mod, then + and −, then one shift or comparison,
    ''' then And/Nand, Or/Nor, Xor/Xnor, Eqv, Imp and Atan2. Each reduction writes the result over
    ''' the left operand, shifts later tokens two places left, shrinks Parts by two and lowers T by
    ''' two.
    ''' </summary>
    Private Sub BasicMathRoutine(ByRef f As Long, ByRef T As Long)
        Dim i As Long
        Dim ii As Long
        Do
            ' Continue Do restarts this scan at f after every reduction, so the operators of one
            ' pass are folded from left to right.
            For i = f To T Step 2
                Select Case Parts(i)
                    Case "^"
                        ' Exponents also fold from left to right: '2 ^ 3 ^ 2' becomes '8 ^ 2' and
                        ' then 64.
                        Parts(i - 1) = Val(Parts(i - 1)) ^ Val(Parts(i + 1))
                        For ii = i To UBound(Parts) - 2
                            Parts(ii) = Parts(ii + 2)
                        Next ii
                        ReDim Preserve Parts(UBound(Parts) - 2)
                        T = T - 2
                        Continue Do
                    Case "="
                        ' = shares the first pass with ^, so it is reduced before * and +; the
                        ' Boolean result is stored as the text 'True' or 'False'.
                        Parts(i - 1) = Val(Parts(i - 1)) = Val(Parts(i + 1))
                        For ii = i To UBound(Parts) - 2
                            Parts(ii) = Parts(ii + 2)
                        Next ii
                        ReDim Preserve Parts(UBound(Parts) - 2)
                        T = T - 2
                        Continue Do
                End Select
            Next i
            Exit Do
        Loop

        ' Multiplication and division run after ^, so '2 + 3 * 4' becomes '2 + 12' and then 14.
        Do
            For i = f To T Step 2
                Select Case Parts(i)
                    Case "*"
                        Parts(i - 1) = Val(Parts(i - 1)) * Val(Parts(i + 1))
                        For ii = i To UBound(Parts) - 2
                            Parts(ii) = Parts(ii + 2)
                        Next ii
                        ReDim Preserve Parts(UBound(Parts) - 2)
                        T = T - 2
                        Continue Do
                    Case "/"
                        ' Division is done on Doubles, so a zero divisor gives an infinity or NaN
                        ' rather than raising an error.
                        Parts(i - 1) = Val(Parts(i - 1)) / Val(Parts(i + 1))
                        For ii = i To UBound(Parts) - 2
                            Parts(ii) = Parts(ii + 2)
                        Next ii
                        ReDim Preserve Parts(UBound(Parts) - 2)
                        T = T - 2
                        Continue Do
                End Select

            Next i
            Exit Do
        Loop
        ' mod has its own pass, after * and / and before + and −.
        Do
            For i = f To T Step 2
                Select Case Parts(i)
                    Case "mod"
                        ' Val yields Doubles, so the remainder keeps fractions, e.g., 7.5 mod 2
                        ' gives 1.5.
                        Parts(i - 1) = Val(Parts(i - 1)) Mod Val(Parts(i + 1))

                        For ii = i To UBound(Parts) - 2
                            Parts(ii) = Parts(ii + 2)
                        Next ii
                        ReDim Preserve Parts(UBound(Parts) - 2)
                        T = T - 2
                        Continue Do
                End Select
            Next i
            Exit Do
        Loop
        ' + and − come last among the arithmetic passes. A number with a sign attached by
        ' SlopToParse, such as '-2', is an operand here, so '3 - -2' gives 5.
        Do
            For i = f To T Step 2
                Select Case Parts(i)
                    Case "+"
                        Parts(i - 1) = Val(Parts(i - 1)) + Val(Parts(i + 1))
                        For ii = i To UBound(Parts) - 2
                            Parts(ii) = Parts(ii + 2)
                        Next ii
                        ReDim Preserve Parts(UBound(Parts) - 2)
                        T = T - 2
                        Continue Do
                    Case "-"
                        ' A chain folds from left to right: '5 - 3 - 1' becomes '2 - 1' and then
                        ' 1.
                        Parts(i - 1) = Val(Parts(i - 1)) - Val(Parts(i + 1))
                        For ii = i To UBound(Parts) - 2
                            Parts(ii) = Parts(ii + 2)
                        Next ii
                        ReDim Preserve Parts(UBound(Parts) - 2)
                        T = T - 2
                        Continue Do
                End Select
            Next i
            Exit Do
        Loop


        ' This group is not wrapped in a Do loop: Exit For stops after the first shift or
        ' comparison found, so one call reduces at most one of them.
        For i = f To T Step 2
            Select Case Parts(i)
                Case "<<"
                    ' Val yields Doubles, which are converted to the Long value and the Integer
                    ' shift count that LShiftLong takes.
                    Parts(i - 1) = LShiftLong(Val(Parts(i - 1)), Val(Parts(i + 1)))
                    For ii = i To UBound(Parts) - 2
                        Parts(ii) = Parts(ii + 2)
                    Next ii
                    ReDim Preserve Parts(UBound(Parts) - 2)
                    T = T - 2
                    Exit For
                Case ">>"
                    Parts(i - 1) = RShiftLong(Val(Parts(i - 1)), Val(Parts(i + 1)))
                    For ii = i To UBound(Parts) - 2
                        Parts(ii) = Parts(ii + 2)
                    Next ii
                    ReDim Preserve Parts(UBound(Parts) - 2)
                    T = T - 2
                    Exit For
                Case ">"
                    ' Comparisons store '1' or '0', unlike =, which stores 'True' or 'False';
                    ' e.g., '3 > 2' gives '1'.
                    Parts(i - 1) = IIf(Val(Parts(i - 1)) > Val(Parts(i + 1)), "1", "0")
                    For ii = i To UBound(Parts) - 2
                        Parts(ii) = Parts(ii + 2)
                    Next ii
                    ReDim Preserve Parts(UBound(Parts) - 2)
                    T = T - 2
                    Exit For
                Case "<"
                    Parts(i - 1) = IIf(Val(Parts(i - 1)) < Val(Parts(i + 1)), "1", "0")
                    For ii = i To UBound(Parts) - 2
                        Parts(ii) = Parts(ii + 2)
                    Next ii
                    ReDim Preserve Parts(UBound(Parts) - 2)
                    T = T - 2
                    Exit For
                ' Both spellings are matched; SlopToParse already rewrites '=<' and '=>' as '<='
                ' and '>='.
                Case "<=", "=<"
                    Parts(i - 1) = IIf(Val(Parts(i - 1)) <= Val(Parts(i + 1)), "1", "0")
                    For ii = i To UBound(Parts) - 2
                        Parts(ii) = Parts(ii + 2)
                    Next ii
                    ReDim Preserve Parts(UBound(Parts) - 2)
                    T = T - 2
                    Exit For
                Case ">=", "=>"
                    Parts(i - 1) = IIf(Val(Parts(i - 1)) >= Val(Parts(i + 1)), "1", "0")
                    For ii = i To UBound(Parts) - 2
                        Parts(ii) = Parts(ii + 2)
                    Next ii
                    ReDim Preserve Parts(UBound(Parts) - 2)
                    T = T - 2
                    Exit For
            End Select
        Next i


        ' And and Nand share a pass; Select Case ignores case, so the lowercase 'and' from
        ' SlopToParse matches.
        Do
            For i = f To T Step 2
                Select Case Parts(i)
                    Case "And"
                        ' And converts the Doubles from Val to Long, so the result is bitwise: '6
                        ' and 3' gives 2.
                        Parts(i - 1) = Val(Parts(i - 1)) And Val(Parts(i + 1))
                        For ii = i To UBound(Parts) - 2
                            Parts(ii) = Parts(ii + 2)
                        Next ii
                        ReDim Preserve Parts(UBound(Parts) - 2)
                        T = T - 2
                        Continue Do
                    Case "Nand"
                        ' Both variables are declared String, so each Val result is stored as text
                        ' and read back as a Long by the boolean helpers.
                        Dim xand1, xand2 As String
                        xand1 = (Val(Parts(i - 1)))
                        xand2 = (Val(Parts(i + 1)))
                        ' Nand yields '0' only when both operands are at least 1, e.g., '1 nand 0'
                        ' gives '1'.
                        Parts(i - 1) = NandBoolean(xand1, xand2)
                        For ii = i To UBound(Parts) - 2
                            Parts(ii) = Parts(ii + 2)
                        Next ii
                        ReDim Preserve Parts(UBound(Parts) - 2)
                        T = T - 2
                        Continue Do


                End Select
            Next i
            Exit Do
        Loop

        ' Or and Nor share the pass after And; Or is bitwise, so '4 or 1' gives 5.
        Do
            For i = f To T Step 2
                Select Case Parts(i)
                    Case "or"
                        Parts(i - 1) = Val(Parts(i - 1)) Or Val(Parts(i + 1))
                        For ii = i To UBound(Parts) - 2
                            Parts(ii) = Parts(ii + 2)
                        Next ii
                        ReDim Preserve Parts(UBound(Parts) - 2)
                        T = T - 2
                        Continue Do
                    Case "Nor"
                        Dim nor1, nor2 As String
                        nor1 = (Val(Parts(i - 1)))
                        nor2 = (Val(Parts(i + 1)))
                        ' For operands of 0 or at least 1, Nor yields '1' only when both are 0: '0
                        ' nor 0' gives '1' and '0 nor 2' gives '0'.
                        Parts(i - 1) = NorBoolean(nor1, nor2)
                        For ii = i To UBound(Parts) - 2
                            Parts(ii) = Parts(ii + 2)
                        Next ii
                        ReDim Preserve Parts(UBound(Parts) - 2)
                        T = T - 2
                        Continue Do

                End Select
            Next i
            Exit Do
        Loop
        Do
            For i = f To T Step 2
                Select Case Parts(i)
                    Case "Xor"
                        ' Xor is bitwise on the Long values: '5 xor 3' gives 6.
                        Parts(i - 1) = Val(Parts(i - 1)) Xor Val(Parts(i + 1))
                        For ii = i To UBound(Parts) - 2
                            Parts(ii) = Parts(ii + 2)
                        Next ii
                        ReDim Preserve Parts(UBound(Parts) - 2)
                        T = T - 2
                        Continue Do
                    Case "Xnor"
                        Dim xnor1, xnor2 As String
                        xnor1 = (Val(Parts(i - 1)))
                        xnor2 = (Val(Parts(i + 1)))
                        ' For operands of 0 or 1, Xnor yields '1' when they are equal and '0' when
                        ' they differ.
                        Parts(i - 1) = XnorBoolean(xnor1, xnor2)
                        For ii = i To UBound(Parts) - 2
                            Parts(ii) = Parts(ii + 2)
                        Next ii
                        ReDim Preserve Parts(UBound(Parts) - 2)
                        T = T - 2
                        Continue Do

                End Select
            Next i
            Exit Do
        Loop
        Do
            For i = f To T Step 2
                Select Case Parts(i)
                    Case "Eqv"
                        ' (Not a) Xor b is bitwise equivalence. Equal operands, 0 and 0 or 1 and
                        ' 1, give -1; unequal ones give -2.
                        Parts(i - 1) = Notc(Val(Parts(i - 1))) Xor Val(Parts(i + 1))
                        For ii = i To UBound(Parts) - 2
                            Parts(ii) = Parts(ii + 2)
                        Next ii
                        ReDim Preserve Parts(UBound(Parts) - 2)
                        T = T - 2
                        Continue Do
                End Select
            Next i
            Exit Do
        Loop
        Do
            For i = f To T Step 2
                Select Case Parts(i)
                    Case "Imp"
                        ' (Not a) Or b is bitwise implication. For 0/1 inputs, '1 imp 0' gives -2
                        ' and every other pair gives -1.
                        Parts(i - 1) = Notc(Val(Parts(i - 1))) Or Val(Parts(i + 1))
                        For ii = i To UBound(Parts) - 2
                            Parts(ii) = Parts(ii + 2)
                        Next ii
                        ReDim Preserve Parts(UBound(Parts) - 2)
                        T = T - 2
                        Continue Do
                End Select
            Next i
            Exit Do
        Loop
        Do
            For i = f To T Step 2
                Select Case Parts(i)
                    Case "Atan2"
                        ' 'a atan2 b' gives atan(b / a), so '1 atan2 1' is about 0.7854. With a
                        ' zero left operand and a nonzero right one, the division gives an
                        ' infinity and the result is ±π/2.
                        Parts(i - 1) = System.Math.Atan(Val(Parts(i + 1)) / Val(Parts(i - 1)))
                        For ii = i To UBound(Parts) - 2
                            Parts(ii) = Parts(ii + 2)
                        Next ii
                        ReDim Preserve Parts(UBound(Parts) - 2)
                        T = T - 2
                        Continue Do
                End Select
            Next i
            Exit Do
        Loop


    End Sub
    ''' <summary>
    ''' Splits text on spaces into Words, from index 1, with slot 0 left empty; '2 + 3' gives an
    ''' empty slot, '2', '+' and '3'. Every space ends a token, so two spaces in a row would give an
    ''' empty token; SlopToParse collapses runs of spaces and trims the ends to prevent that. Empty
    ''' text leaves only slot 0.
    ''' </summary>
    Private Sub GetParts(ByRef Text As String, ByRef Words() As String)
        Dim First As Long
        Dim i As Long
        First = 1
        ReDim Words(0)
        For i = 1 To Len(Text)
            ' The last character also closes a token even when it is not a space, so the final
            ' word is kept.
            If Mid(Text, i, 1) = " " Or i = Len(Text) Then
                ReDim Preserve Words(UBound(Words) + 1)
                If i < Len(Text) Then
                    Words(UBound(Words)) = Mid(Text, First, i - First)
                Else
                    ' At the end of the text the current character belongs to the token, hence the
                    ' extra 1 in the length.
                    Words(UBound(Words)) = Mid(Text, First, i - First + 1)
                End If
                ' First moves past the space to the start of the next token.
                First = i + 1
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Rewrites each token that IsNumeric accepts as the text of its Decimal value; operators,
    ''' names and parentheses stay as they are. A number outside Decimal's range raises an error,
    ''' which Parse turns into an empty result.
    ''' </summary>
    Private Sub ChangeBase()
        For i As Long = 0 To UBound(Parts)
            If IsNumeric(Parts(i)) Then
                Parts(i) = CDec(Parts(i))
            End If
        Next
    End Sub
    ''' <summary>
    ''' Turns a raw expression into lowercase tokens separated by single spaces, e.g., '2+sin(0)'
    ''' becomes '2 + sin ( 0 )' and '3*-2' becomes '3 * -2'. Word operators are hidden behind
    ''' control characters while spaces are stripped and symbols spaced out, then restored as
    ''' separate words. Constants, random values, x and y become numbers. The order of the
    ''' replacements matters, because later patterns rely on the spacing earlier ones produced. Text
    ''' is ByRef and is rewritten in place as well as returned.
    ''' </summary>
    Public Function SlopToParse(ByRef Text As String, Optional ByRef x As Double = 0, Optional ByRef Y As Double = 0) As String
        ' Longer words are masked before the shorter words they contain: 'orelse', 'xnor' and
        ' 'nor' before 'or', and 'nand' before 'and'. Masking before the spaces are removed keeps
        ' a word operator from merging with its neighbours.
        Text = Replace(Text, "orelse", Chr(8))
        Text = Replace(Text, "andelse", Chr(9))
        Text = Replace(Text, "xnor", Chr(1))
        Text = Replace(Text, "nand", Chr(2))
        Text = Replace(Text, "and", Chr(3))
        Text = Replace(Text, "nor", Chr(4))
        Text = Replace(Text, "xor", Chr(7))
        Text = Replace(Text, "or", Chr(5))
        Text = Replace(Text, "not", Chr(6))

        ' Spaces are stripped so the typed spacing does not matter. Lowercasing happens after
        ' masking, and the restored word operators come back in lowercase.
        Text = Replace(Text, " ", "")
        Text = LCase(Text)
        ' "floor" holds "or", so its shielded form is put back.
        Text = Replace(Text, "flo" & Chr(5), "floor")
        ' Each symbol is padded with a space on both sides; two-character operators are split by
        ' this and rejoined below.
        Text = Replace(Text, "=", " = ")
        Text = Replace(Text, "+", " + ")
        Text = Replace(Text, "-", " - ")
        Text = Replace(Text, "*", " * ")
        Text = Replace(Text, "/", " / ")
        Text = Replace(Text, "^", " ^ ")
        Text = Replace(Text, "%", " % ")
        Text = Replace(Text, "<", " < ")
        Text = Replace(Text, ">", " > ")
        Text = Replace(Text, ">>", " >> ")
        Text = Replace(Text, "<<", " << ")
        ' Rejoins the split pairs: '<=' has become ' <  = ' by now and is restored to ' <= '. '=<'
        ' and '=>' are rewritten as '<=' and '>=', and '<<' and '>>' are put back together.
        Text = Replace(Text, " <  = ", " <= ")
        Text = Replace(Text, " >  = ", " >= ")
        Text = Replace(Text, " =  < ", " <= ")
        Text = Replace(Text, " =  > ", " >= ")
        Text = Replace(Text, " <  < ", " << ")
        Text = Replace(Text, " >  > ", " >> ")
        ' An x or e inside a word, as in exp or degrees, stays part of that name.
        Text = System.Text.RegularExpressions.Regex.Replace(Text, "(?<![a-z])x(?![a-z])", " x ")
        ' Unlike x and e, every y is spaced out, even one inside a word.
        Text = Replace(Text, "y", " y ")
        Text = System.Text.RegularExpressions.Regex.Replace(Text, "(?<![a-z])e(?![a-z])", " e ")
        Text = Replace(Text, "(", " ( ")
        Text = Replace(Text, ")", " )")
        ' 'cpi' and 'ce' are replaced before 'pi' and the standalone e, since replacing 'pi' first
        ' would leave a stray 'c'. The constants are written with spaces around them so they
        ' become separate tokens.
        Text = Replace(Text, "cpi", " 3.14159265358979 ")
        Text = Replace(Text, "ce", " 2.718282 ")

        Text = Replace(Text, "pi", " 3.14159265358979 ")
        Text = Replace(Text, " e ", " 2.718282 ")
        ' Randomize seeds from the system timer. Each Replace below draws one Rnd value, so every
        ' occurrence it replaces gets the same number.
        Randomize()
        Text = Replace(Text, "Rnd", Rnd())
        Text = Replace(Text, "rnd", Rnd())

        ' A leading minus has become ' - ' by now. It is joined to what follows, so '-5+2' ends as
        ' '-5 + 2' and the first operand is a negative number rather than an operator.
        If Mid(Text, 2, 1) = "-" Then
            Text = "-" & Microsoft.VisualBasic.Right(Text, Len(Text) - 3)
        End If


        ' A minus right after another operator or after '(' is a sign, so it is attached to the
        ' following number: '3*-2' becomes '3 * -2'.
        Text = Replace(Text, " +  - ", " + -")
        Text = Replace(Text, " -  - ", " - -")
        Text = Replace(Text, " *  - ", " * -")
        Text = Replace(Text, " /  - ", " / -")
        Text = Replace(Text, " ^  - ", " ^ -")
        Text = Replace(Text, " %  - ", " % -")
        Text = Replace(Text, "(  - ", "( -")
        Text = Replace(Text, "- - ", "")
        Text = " " & Text & " "
        ' x and y, already spaced out as separate words, are replaced by the values passed in;
        ' 'x+1' with x = 2 ends as '2 + 1'.
        Text = Replace(Text, " x ", " " & x & " ")
        Text = Replace(Text, " y ", " " & Y & " ")
        Text = Replace(Text, "  ", " ")
        ' Word operators come back as separate lowercase words, e.g., Chr(3) becomes ' and '.
        Text = Replace(Text, Chr(8), " orelse ")
        Text = Replace(Text, Chr(9), " andelse ")
        Text = Replace(Text, Chr(1), " xnor ")
        Text = Replace(Text, Chr(2), " nand ")
        Text = Replace(Text, Chr(3), " and ")
        Text = Replace(Text, Chr(4), " nor ")
        Text = Replace(Text, Chr(7), " xor ")
        Text = Replace(Text, Chr(5), " or ")
        Text = Replace(Text, Chr(6), " not ")

        ' Parentheses are spaced once more, and runs of spaces are collapsed until none remain, so
        ' GetParts sees exactly one space between tokens.
        Text = Replace(Text, "(", " ( ")
        Text = Replace(Text, ")", " )")
        Do While Text.Contains("  ")
            Text = Replace(Text, "  ", " ")
        Loop
        ' Trim removes the outer spaces; a trailing space would otherwise end up inside the last
        ' token.
        Text = Trim(Text)
        Return Text
    End Function

    ''' <summary>
    ''' True when the last word of the text contains a decimal point.
    ''' </summary>
    Private Function DeciErr(ByRef Text As String) As Boolean
        If InString(1, GetLastWord(Text), ".") = True Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Scans from start to the end one character at a time, so symbol must be a single character to
    ''' match.
    ''' </summary>
    Private Function InString(ByRef start As Integer, ByRef Text As String, ByRef symbol As String) As Boolean
        For i As Long = start To Len(Text)
            If Mid(Text, i, 1) = symbol Then Return True
        Next i
        Return False
    End Function
    ''' <summary>
    ''' True for empty text or when the last word is an operator.
    ''' </summary>
    Private Function OperatorErr(ByRef Text As String) As Boolean
        If Text = "" Then Return True
        If IsOperator(GetLastWord(Text)) = True Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Checks the normalized token string and returns the first problem found as a message, or an
    ''' empty string when there is none. Parentheses are checked by count only, not by their order.
    ''' </summary>
    Private Function ParseErr(ByRef Text As String) As String
        Dim Words() As String = {""}
        Dim i As Long
        GetParts(Text, Words)

        If Text = "" Then Return "Nothing To Calcualate."
        If Not GetOccurrences(Text, "(") = GetOccurrences(Text, ")") Then Return "Missing Parentheses."

        ' Starts at 2 so that each token is compared with the one before it; '2 + * 3' is
        ' rejected. A sign attached to a number, as in '3 * -2', is part of a numeric token, not
        ' an operator.
        For i = 2 To UBound(Words)
            If IsOperator(Words(i)) = True And IsOperator(Words(i - 1)) = True Then Return "Two operators in a row."
        Next i
        For i = 1 To UBound(Words)
            If Words(i) = ")( " Then Return "Back to back Parentheses."
        Next i
        ' Each token must be a number, an operator, a known function name or a parenthesis; a
        ' stray word such as 'foo' gives the unknown-syntax message.
        For i = 1 To UBound(Words)
            If Not IsNumeric(Words(i)) And Not IsOperator(Words(i)) And Not IsFunction(Words(i)) And Not IsParentheses(Words(i)) Then Return "Unknown Syntax."
        Next i

        Return ""
    End Function

    ''' <summary>
    ''' Counts the positions where symbol starts, comparing Len(symbol) characters at each position;
    ''' overlapping matches are each counted.
    ''' </summary>
    Private Function GetOccurrences(ByRef Text As String, ByRef symbol As String) As Long
        Dim Value As Long
        For i As Long = 1 To Len(Text)
            If Mid(Text, i, Len(symbol)) = symbol Then Value += 1
        Next i
        Return Value
    End Function
    ''' <summary>
    ''' Under Option Compare Text these checks ignore case, so 'and', 'or' and 'xor' from
    ''' SlopToParse match 'And', 'Or' and 'Xor'. 'atan2' is listed here because it stands between
    ''' two operands.
    ''' </summary>
    Private Function IsOperator(ByRef Text As String) As Boolean
        If Text = "+" Or Text = "-" Or Text = "*" Or Text = "/" Or Text = "mod" Or Text = "=" Or Text = "^" Or Text = "And" Or Text = "Or" Or Text = "nor" Or Text = "xnor" Or Text = "nand" Or Text = "Xor" Or Text = "Eqv" Or Text = "Imp" Or Text = "<<" Or Text = ">>" Or Text = "atan2" Or Text = ">" Or Text = "<" Or Text = "<=" Or Text = ">=" Then Return True
        Return False
    End Function
    ''' <summary>
    ''' A known function name is one that CheckToken accepts.
    ''' </summary>
    Private Function IsFunction(ByRef Text As String) As Boolean
        If CheckToken(Text) = True Then Return True
        Return False
    End Function
    Private Function IsParentheses(ByRef Text As String) As Boolean
        If Text = "(" Or Text = ")" Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Returns the text after the last space, ignoring one trailing space: '12 7' gives '7' and '2
    ''' + ' gives '+'. Text without spaces is returned whole, and empty text gives an empty string.
    ''' </summary>
    Private Function GetLastWord(ByRef Text As String) As String
        Dim Value As String = ""
        Dim Length As Long
        Length = Len(Text)
        If Length < 1 Then
            Value = ""
            Return Value
        End If
        If Mid(Text, Len(Text), 1) = " " Then
            Length = Len(Text) - 1
        End If
        For i As Long = 1 To Length
            If i = 1 Then Value = Mid(Text, i, Length)
            ' Each space found moves the result to the rest of the text after it, so the last
            ' space decides the word.
            If Mid(Text, i, 1) = " " Then Value = Mid(Text, i + 1, Length - i)
        Next i
        Return Value
    End Function
    ''' <summary>
    ''' Int already rounds toward negative infinity, so 2.5 gives 2 and -2.5 gives -3.
    ''' </summary>
    Private Function Floor(ByRef Number As Double) As Double
        If Microsoft.VisualBasic.Int(Number) > Number Then
            Return Microsoft.VisualBasic.Int(Number) - 1
        End If
        Return Microsoft.VisualBasic.Int(Number)
    End Function
    ''' <summary>
    ''' Multiplies by about 180/π, so 3.14159265358979 gives roughly 180.
    ''' </summary>
    Private Function DEGREES(ByRef num) As Object
        Return num * 57.29577951
        'Returns radians as degrees.
    End Function
    ''' <summary>
    ''' Each name here has a matching case in DoFunctions; a name added here without one would pass
    ''' ParseErr but never be applied. Matching ignores case.
    ''' </summary>
    Private Function CheckToken(ByRef Vla) As Boolean
        If Vla = "Sin" Or Vla = "Cos" Or Vla = "Tan" Or Vla = "atan" Or Vla = "Exp" Or Vla = "log" Or Vla = "asin" Or Vla = "acos" Or Vla = "acot" Or Vla = "asec" Or Vla = "acsc" Or Vla = "asinh" Or Vla = "acosh" Or Vla = "atanh" Or Vla = "acoth" Or Vla = "asech" Or Vla = "acsch" Or Vla = "sqr" Or Vla = "abs" Or Vla = "floor" Or Vla = "round" Or Vla = "degrees" Or Vla = "even" Or Vla = "Exp" Or Vla = "fact" Or Vla = "int" Or Vla = "odd" Or Vla = "radians" Or Vla = "sign" Or Vla = "sqrt" Or Vla = "trunc" Or Vla = "ln" Or Vla = "sinh" Or Vla = "tanh" Or Vla = "sech" Or Vla = "coth" Or Vla = "cosh" Or Vla = "killminus" Or Vla = "cminus" Or Vla = "not" Or Vla = "cdec" Or Vla = "Atn" Then Return True
        Return False
    End Function
    ''' <summary>
    ''' The parameter is a Long, so a fractional argument is converted to a whole number first; 2.5
    ''' becomes 2 and counts as even.
    ''' </summary>
    Private Function IsEven(ByRef Number As Long) As Boolean
        Return Number Mod 2 = 0
    End Function
    ''' <summary>
    ''' An odd whole number is raised by one, so 3 gives 4 and 4 stays 4. A fraction is judged by
    ''' its Long conversion, so 2.5 is returned unchanged.
    ''' </summary>
    Private Function EVEN(ByRef num) As Object
        If Not IsEven(num) Then Return (num * 1 + 1)
        'Returns the next nearest even integer.
        Return num
    End Function
    ''' <summary>
    ''' An even whole number is raised by one, so 4 gives 5, -4 gives -3, and 3 stays 3.
    ''' </summary>
    Private Function odd(ByRef num) As Object
        If IsEven(num) Then Return (num * 1 + 1)
        'Returns the next nearest odd integer.
        Return num
    End Function
    ''' <summary>
    ''' Input below 1, including 0 and negatives, gives 1. Otherwise the whole numbers from 2 up to
    ''' Floor(num) are multiplied, so 4.7 gives 24.
    ''' </summary>
    Private Function FACT(ByRef num) As Object
        FACT = 0
        If num < 1 Then FACT = 1
        If num >= 1 Then
            Dim Result As Double = 1
            For k As Double = 2 To Floor(num)
                Result = Result * k
                ' Once the Double product overflows to infinity, from 171 on, further multiplying
                ' changes nothing, so the loop stops.
                If Double.IsInfinity(Result) Then Exit For
            Next k
            FACT = Result
            'Returns a factorial.
        End If
    End Function
    ''' <summary>
    ''' Multiplies by about π/180, so 180 gives about 3.14159265.
    ''' </summary>
    Private Function Radians(ByRef dblDegrees) As Double
        Return 0.01745329252 * dblDegrees
        'Returns degrees as radians.
    End Function
    ''' <summary>
    ''' -0.5 gives -1, 0 gives 0 and 7 gives 1.
    ''' </summary>
    Private Function SIGN(ByRef num) As Object
        If num < 0 Then Return -1
        If num <> 0 Then Return 1
        'Returns the sign of the number.
        Return 0
    End Function
    ''' <summary>
    ''' Fix cuts toward zero, so -2.7 gives -2 where Int would give -3.
    ''' </summary>
    Private Function TRUNC(ByRef num) As Object
        'Returns the integer part of a number
        TRUNC = Fix(num)
    End Function
    ''' <summary>
    ''' Sinh from its exponential definition, (e^v − e^−v)/2; 0 gives 0.
    ''' </summary>
    Private Function HyperbolicSine(ByRef dblIn) As Double
        HyperbolicSine = (System.Math.Exp(dblIn) - System.Math.Exp(-dblIn)) / 2
    End Function

    ''' <summary>
    ''' Tanh as the exponential difference over the sum; 0 gives 0.
    ''' </summary>
    Private Function HyperbolicTangent(ByRef dblIn) As Double
        HyperbolicTangent = (System.Math.Exp(dblIn) - System.Math.Exp(-dblIn)) / (System.Math.Exp(dblIn) + System.Math.Exp(-dblIn))
    End Function

    ''' <summary>
    ''' Sech as 2/(e^v + e^−v), which is positive for every v and equals 1 at 0.
    ''' </summary>
    Private Function HyperbolicSecant(ByRef dblIn) As Double
        HyperbolicSecant = 2 / (System.Math.Exp(dblIn) + System.Math.Exp(-dblIn))
    End Function

    ''' <summary>
    ''' Coth as the exponential sum over the difference. At 0 the difference is zero and the Double
    ''' division gives infinity instead of an error.
    ''' </summary>
    Private Function HyperbolicCotangent(ByRef dblIn) As Double
        HyperbolicCotangent = (System.Math.Exp(dblIn) + System.Math.Exp(-dblIn)) / (System.Math.Exp(dblIn) - System.Math.Exp(-dblIn))
    End Function

    ''' <summary>
    ''' Nand as the complement of andBool; its '1' or '0' text is read by xNot as a Double, so '1'
    ''' gives '0'.
    ''' </summary>
    Private Function NandBoolean(ByRef A As String, ByRef B As String) As Object
        Return xNot(andBool(A, B))
    End Function

    ''' <summary>
    ''' Builds Xnor from And, Or and Not: (A and not B) or (not A and B) is Xor, and xNot
    ''' complements it.
    ''' </summary>
    Private Function XnorBoolean(ByRef A As String, ByRef B As String) As Object
        Return xNot(orBool(andBool(A, xNot(B)), andBool(xNot(A), B)))
    End Function

    ''' <summary>
    ''' Nor as the complement of orBool.
    ''' </summary>
    Private Function NorBoolean(ByRef A As String, ByRef B As String) As Object
        Return xNot(orBool(A, B))
    End Function

    ''' <summary>
    ''' Only values of 1 or more count as true. '1' is returned only when both operands are at least
    ''' 1; every other pair, a negative one included, keeps the initial '0'. String arguments are
    ''' converted to Long on the way in.
    ''' </summary>
    Private Function andBool(ByVal p1 As Long, ByVal p2 As Long) As String
        andBool = CStr(0)
        If p1 = 0 And p2 = 0 Then
            andBool = CStr(0)
        ElseIf p1 = 0 And p2 >= 1 Then
            andBool = CStr(0)
        ElseIf p1 >= 1 And p2 = 0 Then
            andBool = CStr(0)
        ElseIf p1 >= 1 And p2 >= 1 Then
            andBool = CStr(1)
        End If
    End Function

    ''' <summary>
    ''' Returns '1' when one operand is at least 1 and the other is 0 or at least 1; two zeros give
    ''' '0'.
    ''' </summary>
    Private Function orBool(ByVal p1 As Long, ByVal p2 As Long) As String
        orBool = CStr(0)
        If p1 = 0 And p2 = 0 Then
            orBool = CStr(0)
        ElseIf p1 = 0 And p2 >= 1 Then
            orBool = CStr(1)
        ElseIf p1 >= 1 And p2 = 0 Then
            orBool = CStr(1)
        ElseIf p1 >= 1 And p2 >= 1 Then
            orBool = CStr(1)
        End If
    End Function

    ''' <summary>
    ''' 0 gives '1' and anything of 1 or more gives '0'. Other values, negatives or fractions
    ''' between 0 and 1, are complemented bitwise as a Long, so -3 gives '2' and 0.4, which converts
    ''' to 0, gives '-1'.
    ''' </summary>
    Private Function xNot(ByVal p1 As Double) As String
        If p1 = 0 Then
            Return CStr(1)
        ElseIf p1 >= 1 Then
            Return CStr(0)
        Else
            Return CStr(Not CLng(p1))
        End If
    End Function

End Class
