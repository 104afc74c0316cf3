''' <summary>
''' Converts numbers held as strings between bases 2, 8, 10, 16, 26 (letters A to Z) and 60.
''' ConvertBase is the public entry point: a non-decimal input is parsed to a Double by
''' ConvertBase2Dec, and unless the target is decimal that Double is turned back into text and
''' rendered by ConvertDec2Base. Single digits are mapped by ConvertDigit and DeconvertDigit. A
''' sexagesimal digit is written as three characters such as "05:". All failures go through
''' Err.Raise with the same error number. The class keeps no state between calls.
''' </summary>
Public Class mbases
 
    ''' <summary>
    ''' Each member's value is the radix itself, so the code uses the enum directly in arithmetic
    ''' and in range checks.
    ''' </summary>
    Public Enum Bases
        ebBinary = 2
        ebOctal = 8
        ebDecimal = 10
        ebHexadecimal = 16
        ebAlphabet = 26
        ebSexagesimal = 60
    End Enum

    ''' <summary>
    ''' The trailing &amp; makes this a Long literal; every Err.Raise in the class passes it.
    ''' </summary>
    Private Const ERROR_NUMBER = 13&
    ''' <summary>
    ''' A digit's value is its position in this string minus one, and the same holds for AlphaChars.
    ''' </summary>
    Private Const HexChars = "0123456789ABCDEF"
    Private Const AlphaChars = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"

    ''' <summary>
    ''' Gives the number of characters ConvertBase2Dec reads per digit, which is three for the "NN:"
    ''' form ConvertDigit writes in base 60.
    ''' </summary>
    Private Shared Function DigitLength(Base As Bases) As Long
        Select Case Base
            Case Bases.ebSexagesimal
                DigitLength = 3
            Case Else
                DigitLength = 1
        End Select
    End Function

    ''' <summary>
    ''' Rounds toward negative infinity, so -2.5 gives -3 and 2.5 gives 2.
    ''' </summary>
    Private Shared Function Floor(ByVal Number As Double) As Double
        If Int(Number) > Number Then Floor = Int(Number) - 1 Else Floor = Int(Number)

    End Function
    ''' <summary>
    ''' Returns the number of whole-part digits, floor(log of value in Base) + 1, 0 for a value
    ''' below 1, or 1 for zero. With PadTo above 1 the count is raised to the next multiple. For
    ''' example, 5 in base 2 needs 3 digits and pads to 4.
    ''' </summary>
    Private Shared Function GetNumDec(dblTemp As Double, PadTo As Long _
                                      , Base As Bases) As Long
        Dim dblU As Double, lngNumDec As Long

        If (dblTemp = 0) Then lngNumDec = 1 Else lngNumDec = Math.Max(Floor(Math.Log(dblTemp) / Math.Log(Base)) + 1, 0)
        If PadTo > 1 Then
            dblU = lngNumDec / PadTo
            ' This rounds the count up to a multiple of PadTo; for example, 5 digits with PadTo 4
            ' gives dblU = 1.25, then 0.75, then 3 added, giving 8.
            If dblU > Floor(dblU) Then dblU = 1 + Floor(dblU) - dblU: dblU = dblU * PadTo: lngNumDec = lngNumDec + dblU
        End If

        GetNumDec = lngNumDec
    End Function
    Private Shared Function ConvertDigit(lngDigit As Long, Base As Bases
                                         ) As String
        ConvertDigit = 0
        ' Any digit value at or above the base is rejected before it is formatted.
        If lngDigit >= Base Then
            Err.Raise(ERROR_NUMBER, "ConvertDigit", "Invalid digit for base")
        Else
            Select Case Base
                Case Bases.ebBinary, Bases.ebOctal, Bases.ebDecimal
                    ConvertDigit = lngDigit
                Case Bases.ebHexadecimal
                    ConvertDigit = Mid(HexChars, lngDigit + 1, 1)
                Case Bases.ebAlphabet
                    ConvertDigit = Mid(AlphaChars, lngDigit + 1, 1)
                Case Bases.ebSexagesimal
                    ' Zero-pads to two characters and appends a colon, so 5 gives "05:" and 45
                    ' gives "45:".
                    ConvertDigit = Right("00" & CStr(lngDigit), 2) & ":"
                Case Else
                    Err.Raise(ERROR_NUMBER, "ConvertDigit", "Unknown base")
            End Select
        End If
    End Function
    ''' <summary>
    ''' Reverses ConvertDigit: it turns one digit token back into its value, or raises if the token
    ''' does not belong to the base.
    ''' </summary>
    Private Shared Function DeconvertDigit(strDigit As String, Base As Bases) As Long
        Dim lng As Long

        DeconvertDigit = 0
        Select Case Base
            Case Bases.ebBinary, Bases.ebOctal, Bases.ebDecimal
                If IsNumeric(strDigit) Then
                    lng = CType(strDigit, Long)
                    If lng < Base Then
                        DeconvertDigit = lng
                    Else
                        Err.Raise(ERROR_NUMBER, "DeconvertDigit", "Invalid digit for base")
                    End If
                Else
                    Err.Raise(ERROR_NUMBER, "DeconvertDigit", "Invalid character")
                End If
            Case Bases.ebHexadecimal
                ' UCase lets lowercase hex be accepted; InStr returns a 1-based position or 0, so
                ' "b" becomes "B" at position 12 and yields 11.
                lng = InStr(1, HexChars, UCase(strDigit), vbBinaryCompare)
                If lng = 0 Then
                    Err.Raise(ERROR_NUMBER, "DeconvertDigit", "Invalid digit for base")
                Else
                    DeconvertDigit = lng - 1
                End If
            Case Bases.ebAlphabet
                lng = InStr(1, AlphaChars, UCase(strDigit), vbBinaryCompare)
                If lng = 0 Then
                    Err.Raise(ERROR_NUMBER, "DeconvertDigit", "Invalid Alpha Character")
                Else
                    DeconvertDigit = lng - 1
                End If

            Case Bases.ebSexagesimal
                ' The token must be exactly two numeric characters plus a colon, so "59:" yields
                ' 59 and "60:" is rejected.
                If Len(strDigit) = 3 Then
                    If (Right(strDigit, 1) = ":" And IsNumeric(Left(strDigit, 2))) Then
                        lng = CType(Left(strDigit, 2), Long)

                        If lng < Base Then
                            DeconvertDigit = lng
                        Else
                            Err.Raise(ERROR_NUMBER, "DeconvertDigit", "Invalid digit for base")
                        End If
                    Else
                        Err.Raise(ERROR_NUMBER, "DeconvertDigit", "Invalid digit for base")
                    End If
                Else
                    Err.Raise(ERROR_NUMBER, "DeconvertDigit", "Invalid digit for base")
                End If
                Case Else

                Err.Raise(ERROR_NUMBER, "DeconvertDigit", "Unknown base")
        End Select
    End Function
    ''' <summary>
    ''' Uses the change-of-base ratio, so LogB(8, 2) gives 3 up to floating-point rounding.
    ''' </summary>
    Public Function LogB(dblNumber As Double, lBase As Long) As Double
        LogB = Math.Log(dblNumber) / Math.Log(lBase)

    End Function
    ''' <summary>
    ''' Builds the result by greedy subtraction of powers of the base, first for the whole part and
    ''' then for the fraction. With NumDecimals -1, fractional digits continue until the remainder
    ''' is at or below Tolerance.
    ''' </summary>
    Private Shared Function ConvertDec2Base(Numberz As String, Base As Bases _
                                            , Optional NumDecimals As Long = -1& _
                                            , Optional Tolerance As Double = 1.0E-27 _
                                            , Optional PadTo As Long = 0&) _
                                            As String
        Dim dblD As Double, dblTemp As Double, lngD As Long
        Dim lngNumDec As Long, lng As Long
        Dim strResult As String = ""

        ConvertDec2Base = 0
        If Not IsNumeric(Numberz) Then
            Err.Raise(ERROR_NUMBER, "ConvertDec2Base", "Number must be decimal")
        Else
            If Base < 2 Then
                Err.Raise(ERROR_NUMBER, "ConvertDec2Base", "Invalid base")
            Else
                'simplify use
                Tolerance = Math.Abs(Tolerance)

                dblTemp = CType(Numberz, Double)

                ' The sign is kept as a "-" prefix, and only the magnitude is converted.
                If dblTemp < 0 Then strResult = "-": dblTemp = -dblTemp
                lngNumDec = GetNumDec(dblTemp, PadTo, Base)

                ' A value below 1 has no whole digits, so a single "0" stands before any point.
                If lngNumDec = 0 Then strResult = strResult & "0"

                'convert the whole number part
                Do While lngNumDec
                    ' Each pass takes place value Base^k and counts how many times it fits. For 13
                    ' in base 2 the places 8, 4, 2, 1 fit 1, 1, 0, 1 times, giving "1101".
                    lngNumDec = lngNumDec - 1

                    dblD = Base ^ lngNumDec

                    lngD = 0
                    Do While dblTemp >= dblD
                        lngD = lngD + 1
                        dblTemp = dblTemp - dblD
                    Loop

                    strResult = strResult & ConvertDigit(lngD, Base)
                Loop

                'convert decimals
                If (dblTemp > Tolerance) And (NumDecimals > 0 Or (NumDecimals = -1 And Tolerance > 0)) Then
                    strResult = strResult + "."

                    ' lngNumDec is 0 after the whole-part loop and now goes negative. The loop
                    ' stops once place -NumDecimals has been written; 0.5 in base 2 gives ".1".
                    Do While (dblTemp > Tolerance) And _
                            (lngNumDec > -NumDecimals Or NumDecimals = -1)
                        lngNumDec = lngNumDec - 1

                        dblD = Base ^ lngNumDec

                        lngD = 0
                        Do While dblTemp >= dblD
                            lngD = lngD + 1
                            dblTemp = dblTemp - dblD
                        Loop

                        strResult = strResult & ConvertDigit(lngD, Base)
                    Loop
                End If

                ConvertDec2Base = strResult
            End If
        End If
    End Function

    ''' <summary>
    ''' Reads digits left to right and accumulates them as one integer in dblU. lngP starts at 1 at
    ''' the point and is multiplied by the base for each later digit, so the final division moves
    ''' the point back.
    ''' </summary>
    Private Shared Function ConvertBase2Dec(Number As String, Base As Bases _
                                        ) As Double
        Dim dblU As Double, dblT As Double, lngP As Long, lngI As Long
        Dim lngn As Long, lngs As Long, vntDLen As Object, strT As String

        ConvertBase2Dec = 0
        If Base < 2 Then
            Err.Raise(ERROR_NUMBER, "ConvertBase2Dec", "Invalid Base")
        Else
            ' The digit length is kept in an Object and used as the character count for Mid.
            vntDLen = DigitLength(Base)
            lngP = 0
            lngs = 1
            lngI = 1
            Do While lngI <= Len(Number)
                strT = Mid(Number, lngI, vntDLen)
                If Left(strT, 1) = "." Then
                    lngI = lngI + 1
                    If lngP = 0 Then lngP = 1 Else Err.Raise(ERROR_NUMBER _
                        , "ConvertBase2Dec", "More than one decimal point")
                ElseIf Left(strT, 1) = "-" Then
                    lngI = lngI + 1
                    ' A minus sign is accepted only before the point and while the value so far is
                    ' zero. Each accepted minus flips lngs, so "--1" parses as 1.
                    If lngP = 0 And dblU = 0 Then lngs = -lngs Else Err.Raise(ERROR_NUMBER _
                       , "ConvertBase2Dec", "Invalid negation")
                Else
                    lngI = lngI + vntDLen
                    lngn = DeconvertDigit(strT, Base)
                    dblU = dblU * Base + lngn
                    lngP = lngP * Base
                End If
            Loop

            ' lngP is 0 when there was no point, and 1 when the point has no digits after it;
            ' neither needs scaling. For example, "1.01" in base 2 gives dblU 5 and lngP 4, so
            ' 1.25.
            If lngP > 1 Then
                ConvertBase2Dec = lngs * (dblU / lngP)
            Else
                ConvertBase2Dec = lngs * dblU
            End If
        End If
    End Function
    ''' <summary>
    ''' Returns a Double when the target is decimal and a String otherwise, which is why the return
    ''' type is Object. Non-decimal targets also pass the padding and precision options on.
    ''' </summary>
    Public Shared Function ConvertBase(Number As String, FromBASE As Bases _
                                      , Optional ToBASE As Bases = Bases.ebDecimal _
                                      , Optional NumDecimals As Long = -1&, Optional Tolerance As Double = 0.000000000000000000000000001, Optional PadTo As Long = 0&) As Object
        Dim dblNN As Double, dblNum As Double

        If FromBASE = Bases.ebDecimal Then
            If IsNumeric(Number) Then
                dblNN = CType(Number, Double)
            Else
                Err.Raise(ERROR_NUMBER, "ConvertBase", "Not a decimal number")
            End If
        Else
            dblNN = ConvertBase2Dec(Number, FromBASE)
        End If

        If ToBASE = Bases.ebDecimal Then
            ConvertBase = dblNN
        Else
            ' The Double is turned back into text because ConvertDec2Base takes its number as a
            ' string and checks it with IsNumeric.
            ConvertBase = ConvertDec2Base(CType(dblNN, String), ToBASE, NumDecimals, Tolerance, PadTo)
        End If

    End Function

End Class
