''' <summary>
''' Converts numbers between Roman numerals, decimal and bases 2 to 36, spells currency amounts in
''' English words, and applies these conversions to multi-line text one line at a time. The
''' line-by-line functions split on vbNewLine, convert only the lines that pass a digit check, and
''' join the lines again. The base functions use baseN2dec to read a line into decimal, dec2baseN to
''' write it in the target base, or both. Curr2Text refills the shared units and tensWords tables on
''' every call before numconv reads them, so numconv depends on being called from Curr2Text.
''' Roman2Dec works in both directions: Roman text gives a number, and decimal text gives Roman
''' numerals.
''' </summary>
Module ConverNumber

    Private UnitCurr As String
    Private DecCurr As String
    Private UnitsCurr As String
    Private DecsCurr As String
    Private UpperCase As Boolean
    Private OsDrive As String
    Private DriveDword As Integer
    Private Loc As Integer
    ''' <summary>
    ''' Word tables shared with numconv and indexed by number: units covers 0 to 19 and tensWords
    ''' the tens digit. They hold Nothing until Curr2Text first fills them.
    ''' </summary>
    Private units(19) As String
    Private tensWords(10) As String

    ''' <summary>
    ''' Builds the numeral from the count at each place, using the subtractive pairs CM, CD, XC, XL,
    ''' IX and IV where a place holds 4. Zero yields an empty string, and values of 4000 and above
    ''' repeat M, so 5000 gives MMMMM.
    ''' </summary>
    Function dec2Roman(ByVal nArabicValue As Long) As String
        Dim thousands As Long, fiveHundreds As Long, hundreds As Long, fifties As Long
        Dim tens As Long, fives As Long, ones As Long
        Dim nTemp As Long
        nTemp = nArabicValue

        ' The value is split into counts of 1000, 500, 100, 50, 10, 5 and 1, each remainder
        ' feeding the next step. Example: 1994 gives thousands 1, fiveHundreds 1, hundreds 4,
        ' fifties 1, tens 4, fives 0, ones 4, which becomes MCMXCIV.
        thousands = nTemp \ 1000            'fix(nTemp / 1000)
        nTemp = nTemp - thousands * 1000
        fiveHundreds = nTemp \ 500           'fix(nTemp / 500)
        nTemp = nTemp - fiveHundreds * 500
        hundreds = nTemp \ 100                'fix(nTemp / 100)
        nTemp = nTemp - hundreds * 100
        fifties = nTemp \ 50              'fix(nTemp / 50)
        nTemp = nTemp - fifties * 50
        tens = nTemp \ 10                 'fix(nTemp / 10)
        nTemp = nTemp - tens * 10
        fives = nTemp \ 5                  'fix(nTemp / 5)

        nTemp = nTemp - fives * 5
        ones = nTemp

        dec2Roman = ""
        dec2Roman = StrDup(CInt(thousands), "M")

        ' fiveHundreds is at most 1 here, so hundreds 4 with it set means 900 (CM) and without it
        ' 400 (CD). The same pattern repeats for tens and ones below.
        If hundreds = 4 Then
            If fiveHundreds = 1 Then
                dec2Roman = dec2Roman & "CM"
            Else
                dec2Roman = dec2Roman & "CD"
            End If
        Else
            ' Otherwise D is written before the Cs, so 700 gives DCC.
            dec2Roman = dec2Roman & StrDup(CInt(fiveHundreds), "D") & StrDup(CInt(hundreds), "C")
        End If


        If tens = 4 Then
            If fifties = 1 Then
                dec2Roman = dec2Roman & "XC"
            Else
                dec2Roman = dec2Roman & "XL"
            End If
        Else
            dec2Roman = dec2Roman & StrDup(CInt(fifties), "L") & StrDup(CInt(tens), "X")
        End If


        If ones = 4 Then
            If fives = 1 Then
                dec2Roman = dec2Roman & "IX"
            Else
                dec2Roman = dec2Roman & "IV"
            End If
        Else
            dec2Roman = dec2Roman & StrDup(CInt(fives), "V") & StrDup(CInt(ones), "I")
        End If
    End Function
    ''' <summary>
    ''' Reads Roman text into a number by greedy matching against the table, largest symbol first.
    ''' When that finds nothing, it instead writes the decimal value of the input as Roman numerals.
    ''' The return is untyped: a number in the first case and a string in the second.
    ''' </summary>
    Function Roman2Dec(ByVal propertext As String)

        Roman2Dec = 0
        ' Commas, colons and spaces are removed first, so "M, CM" reads the same as "MCM".
        propertext = propertext.Replace(",", "")
        propertext = propertext.Replace(":", "")
        propertext = propertext.Replace(" ", "")
        Dim i As Double, Jcount As Double
        Dim propependetext As String
        Dim propyno As Double
        Dim pos As Int16

        '////////////// vb prints invlid characters so lets do a cleanup first
        Dim Roman() As String = {"M", "CM", "D", "CD", "C", "XC", "L", "XL", "X", "IX", "V", "IV", "I"}
        ' Roman and Rdec are parallel arrays in descending order, with the subtractive pairs
        ' between the single symbols. This lets greedy prefix matching read MCMXCIV as
        ' 1000+900+90+4 = 1994.
        Dim Rdec() As Int32 = {1000, 900, 500, 400, 100, 90, 50, 40, 10, 9, 5, 4, 1}

        Try
            i = 0
            ' A leading group in parentheses is read as thousands, with each of its symbols worth
            ' 1000 times its value, so "(V)CC" gives 5000 plus 200 = 5200. The group and both
            ' parentheses are removed from propertext before the main pass.
            If propertext.Substring(0, 1) = "(" Then
                propependetext = propertext.Substring(1, propertext.Length - 1)
                pos = propependetext.IndexOf(")")
                If pos = -1 Then
                    MsgBox("ERROR 4: I could not find the closing parenthesis.")
                    Exit Function
                End If
                propependetext = propependetext.Substring(0, pos)
                propertext = propertext.Replace(propependetext & ")", "")
                propertext = propertext.Replace("(", "")
                Do While i < 12
                    If propependetext.Length < Roman(i).Length Then
                    Else
                        ' Each symbol may match several times in a row; matching ends as soon as
                        ' the group is used up.
                        While propependetext.Length >= Roman(i).Length AndAlso propependetext.Substring(0, Roman(i).Length) = Roman(i)
                            propyno += (Rdec(i) * 1000)
                            propependetext = propependetext.Substring(Roman(i).Length)
                            If propependetext = "" Then
                                Exit Do
                            End If
                        End While
                    End If
                    i = i + 1
                Loop
                Roman2Dec = propependetext
            End If

            i = 0

            ' Main pass over the rest of the text. Matching stops at the first character that fits
            ' no symbol and anything after it is ignored, so "XII7" gives 12 and "7" gives 0.
            Do While i < 13
                If Not propertext.Length < Roman(i).Length Then
                    While propertext.Length >= Roman(i).Length AndAlso propertext.Substring(0, Roman(i).Length) = Roman(i)
                        propyno += Rdec(i)
                        propertext = propertext.Substring(Roman(i).Length)
                        If propertext = "" Then
                            Exit Do
                        End If

                    End While
                End If
                i = i + 1
            Loop
            Roman2Dec = propyno
            ' A non-zero result ends the function; a zero result falls through to the
            ' decimal-to-Roman block below.
            If propyno <> 0 Then Exit Function
        Catch ex As Exception
            MsgBox("An unknown error occured: " & vbNewLine & ex.Message)

        End Try

        'get catched
        Try


            ' This block runs when the block above has read no Roman numeral or has thrown. It
            ' writes a decimal value as Roman numerals.
            If propertext = "" Then Exit Function
            Dim convNo As String = ""
            Jcount = 0
            ' Val reads the leading number of the text, so "12abc" gives 12. Text with no leading
            ' digits gives 0, which the range check rejects.
            Dim decNo As Double = Val(propertext)

            ' At the upper limit, 3999999 is written as (MMMCMXCIX)CMXCIX.
            If decNo > 3999999 Then
                MsgBox("ERROR 0: I can only convert up to 3999999.")
            ElseIf decNo < 1 Then
                MsgBox("ERROR 1: I can only convert from 1 to 3999999.")
            Else
                ' Above 3999 the thousands are written inside parentheses, each symbol worth 1000
                ' times its value. This loop stops before I, so a leftover single thousand is
                ' written as M outside: 6000 gives (V)M, and 12345 gives (X)MMCCCXLV.
                If decNo > 3999 Then
                    convNo = "("
                    While Jcount < 12
                        While decNo >= (Rdec(Jcount) * 1000)
                            convNo = convNo & Roman(Jcount)
                            decNo = decNo - (Rdec(Jcount) * 1000)
                        End While
                        Roman2Dec = convNo
                        Jcount = Jcount + 1
                    End While
                    convNo = convNo & ")"
                End If
                Jcount = 0
                ' Plain pass over the rest, using all 13 symbols. A fractional part is never
                ' spent, so 12.7 gives XII.
                While Jcount < 13
                    While decNo >= Rdec(Jcount)
                        convNo = convNo & Roman(Jcount)
                        decNo = decNo - Rdec(Jcount)
                    End While
                    Roman2Dec = convNo
                    Jcount = Jcount + 1
                End While
                Roman2Dec = convNo
            End If

        Catch ex As Exception
            MsgBox("An unkown error occured: " & vbNewLine & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reads a number written in base inBase into a decimal string. Text with several lines is
    ''' split on vbNewLine and each line is converted by recursion, so blank lines come back empty.
    ''' </summary>
    Function baseN2dec(ByVal value As String, ByVal inBase As String) As String
        Dim ch As String
        Dim Decimal_value As String
        Dim Value_in_Word As String
        If Trim(value) = "" Then
            Return ""
        End If
        If value.Contains(vbNewLine) Then
            Dim array() As String = Split(value, vbNewLine)
            For i As Long = 0 To UBound(array)
                array(i) = baseN2dec(array(i), inBase)
            Next
            Return (Join(array, vbNewLine))

        End If
        Decimal_value = ""
        ' Reversing the upper-cased text puts the least significant digit first, so position i
        ' carries weight inBase^i. Example: "1f" in base 16 becomes "F1", giving 15*1 + 1*16 = 31.
        Value_in_Word = StrReverse(UCase(Trim(value)))
        For i As Integer = 0 To Len(Value_in_Word) - 1
            ch = Mid(Value_in_Word, i + 1, 1)
            If Not IsNumeric(ch) Then
                ' Letters map to Asc(ch) - 55, so A is 10 and Z is 35. The running total is kept
                ' as a string and read again with Val at each step.
                Decimal_value = Val(Decimal_value) + (Asc(ch) - 65 + 10) * inBase ^ (i)
            Else
                Decimal_value = Val(Decimal_value) + inBase ^ (i) * CInt(ch)
            End If
        Next
        Return Decimal_value

    End Function
    ''' <summary>
    ''' Writes a decimal value in base outBase by repeated Mod and integer division, appending the
    ''' least significant digit first and reversing at the end. Multi-line text is handled one line
    ''' at a time, as in baseN2dec.
    ''' </summary>
    Function dec2baseN(ByVal value, ByVal outBase) As String

        If Trim(value) = "" Then
            Return ""
        End If
        If value.ToString.Contains(vbNewLine) Then
            Dim array() As String = Split(value, vbNewLine)
            For i As Long = 0 To UBound(array)
                array(i) = dec2baseN(array(i), outBase)
            Next
            Return (Join(array, vbNewLine))

        End If
        Dim returnBase As String = ""
        Dim Digit As Object
        Dim Number As Object
        Number = value
        ' A negative value is written as a minus sign and its magnitude.
        If Number < 0 Then Return "-" & dec2baseN(-Number, outBase)

        ' Do...Loop While runs at least once, so 0 comes out as "0". Example: 31 in base 16 gives
        ' digit 15 (F) and then 1, which reverses to "1F".
        Do

            Digit = Number Mod outBase
            Number = Int(Number / outBase)
            ' Digits of 10 and above become letters starting from A.
            If Digit >= 10 Then Digit = Chr(Asc("A") + (Digit - 10)) 'Used for more than base 10 conversions
            returnBase = returnBase & Digit

        Loop While Number <> 0

        Return StrReverse(returnBase)

    End Function
    ''' <summary>
    ''' Converts each hexadecimal line of TextA to decimal through baseN2dec with base 16.
    ''' Lower-case digits pass the pattern and are upper-cased inside baseN2dec.
    ''' </summary>
    Function HEX2DEC_lbyl(ByVal TextA As String) As String 'HEX2DEC

        Try
            HEX2DEC_lbyl = ""
            Dim array() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(array) To UBound(array)
                ' Only lines of hex digits are converted. Other lines come back as they were,
                ' and so does the whole text after any exception.
                If System.Text.RegularExpressions.Regex.IsMatch(Trim(array(i)), "^[0-9A-Fa-f]+$") Then
                    array(i) = baseN2dec(array(i), 16)
                End If
            Next
            Return (Join(array, vbNewLine))

        Catch ex As Exception

            Return TextA


        End Try

    End Function
    ''' <summary>
    ''' Spells amount in words with a currency name. The whole part and the cents are each written
    ''' in three-digit groups by numconv; the name is singular for 1 and plural above 1, and the
    ''' text ends in ONLY. Unless UpperCase is set, everything after the first letter is
    ''' lower-cased. The parameters share names with the module fields and hide them inside this
    ''' function.
    ''' </summary>
    Function Curr2Text(amount As Double, UnitCurr As String, DecCurr As String, UnitsCurr As String, DecsCurr As String, Optional UpperCase As Boolean = False) As String
        If amount = 0 Then Return "NIL"

        ' The tables are refilled on every call before numconv reads them. Each word carries a
        ' leading space, so joined words come out spaced.
        units(0) = ""
        units(1) = " ONE"
        units(2) = " TWO"
        units(3) = " THREE"
        units(4) = " FOUR"
        units(5) = " FIVE"
        units(6) = " SIX"
        units(7) = " SEVEN"
        units(8) = " EIGHT"
        units(9) = " NINE"
        units(10) = " TEN"
        units(11) = " ELEVEN"
        units(12) = " TWELVE"
        units(13) = " THIRTEEN"
        units(14) = " FOURTEEN"
        units(15) = " FIFTEEN"
        units(16) = " SIXTEEN"
        units(17) = " SEVENTEEN"
        units(18) = " EIGHTEEN"
        units(19) = " NINETEEN"

        tensWords(0) = ""
        tensWords(1) = " TEN"
        tensWords(2) = " TWENTY"
        tensWords(3) = " THIRTY"
        tensWords(4) = " FORTY"
        tensWords(5) = " FIFTY"
        tensWords(6) = " SIXTY"
        tensWords(7) = " SEVENTY"
        tensWords(8) = " EIGHTY"
        tensWords(9) = " NINETY"
        tensWords(10) = " HUNDRED"

        ' The fixed layout of 15 integer digits, a point and 2 decimals lets fixed Mid offsets cut
        ' out the groups, as long as the whole part fits in 15 digits. Example: 1234.5 gives
        ' "000000000001234.50", so thousand is "001", hundred is "234" and cents is "050".
        Dim t As String = Format(amount, "000000000000000.00")
        Dim trillion As String = Mid(t, 1, 3)
        Dim billion As String = Mid(t, 4, 3)
        Dim million As String = Mid(t, 7, 3)
        Dim thousand As String = Mid(t, 10, 3)
        Dim hundred As String = Mid(t, 13, 3)
        ' Position 16 holds the point. The leading 0 pads the two decimals to the three digits
        ' numconv expects.
        Dim cents As String = "0" & Mid(t, 17, 2)

        Dim result As String = ""

        ' The whole-part name is dropped when the whole part is 0, and the plural name replaces it
        ' when the whole part is above 1. The cents name follows the same rules.
        UnitCurr = IIf(CLng(Left(t, 15)) = 0, "", UnitCurr).ToString
        DecCurr = IIf(CInt(Right(t, 2)) = 0, "", DecCurr).ToString

        UnitCurr = IIf(CLng(Left(t, 15)) > 1, UnitsCurr, UnitCurr).ToString
        DecCurr = IIf(CInt(Right(t, 2)) > 1, DecsCurr, DecCurr).ToString

        ' AND joins the two parts only when both names remain, so 0.5 gives "FIFTY" followed by
        ' the cents name, with no AND.
        Dim cond As String = IIf(Not UnitCurr.Equals(String.Empty) And Not DecCurr.Equals(String.Empty), " AND", String.Empty).ToString

        ' Each group above zero adds its words and its scale name. IIf evaluates both branches, so
        ' numconv also runs for zero groups and its result is discarded.
        result += IIf(CInt(trillion) > 0, numconv(trillion) & " TRILLION", "").ToString
        result += IIf(CInt(billion) > 0, numconv(billion) & " BILLION", "").ToString
        result += IIf(CInt(million) > 0, numconv(million) & " MILLION", "").ToString
        result += IIf(CInt(thousand) > 0, numconv(thousand) & " THOUSAND", "").ToString
        result += IIf(CInt(hundred) > 0, numconv(hundred), "").ToString
        result += " " & UnitCurr
        result += IIf(CInt(cents) > 0, cond & numconv(cents), "").ToString
        result = result.Trim & IIf(Not DecCurr.Equals(String.Empty), " " & DecCurr.Trim, String.Empty).ToString
        ' Traced for 1234.5 with plural names DOLLARS and CENTS: ONE THOUSAND TWO HUNDRED AND
        ' THIRTY-FOUR DOLLARS AND FIFTY CENTS ONLY.
        result += " ONLY"
        If Not UpperCase Then
            ' result was trimmed above, so its first character is a letter and only the letters
            ' after it are lower-cased, giving "One thousand two hundred and thirty-four ...".
            Return result.Substring(0, 1) & result.Substring(1, result.Length - 1).ToLower
        Else
            Return result
        End If


    End Function
    ''' <summary>
    ''' Spells a three-digit group using the units and tensWords tables, which Curr2Text must fill
    ''' first. Each word starts with a space, and a group of zeros gives an empty string.
    ''' </summary>
    Private Function numconv(ByVal amt As String) As String

        ' Returns the text of a hundereds place value, name of hundereds,tens and ones place

        Dim tens As Integer
        Dim ones As Integer
        Dim tensDigit As Integer
        Dim hundreds As Integer
        Dim sep As String = ""

        ' amt must be three digits: tens is the last two, tensDigit the middle one and hundreds the
        ' first. Example: "234" gives " TWO HUNDRED AND THIRTY-FOUR". "050" gives " FIFTY" with no
        ' hyphen, since ones is 0.
        tens = CInt(amt.Substring(1, 2))
        ones = CInt(amt.Substring(2, 1))
        tensDigit = CInt(amt.Substring(1, 1))

        hundreds = CInt(amt.Substring(0, 1))
        Dim result As String

        ' Below 20 the last two digits index units directly, so "013" gives " THIRTEEN" and "000"
        ' gives "".
        If tens < 20 Then
            result = units(tens)
        Else
            result = units(ones)
            If ones > 0 And tensDigit > 0 Then
                sep = "-"
            End If
            ' TrimStart removes the leading space from the units word so the hyphen joins the two
            ' words, as in " THIRTY-FOUR".
            result = tensWords(tensDigit) & sep & result.TrimStart
        End If

        If hundreds > 0 Then
            ' AND is added only when tens or ones follow, so "300" gives " THREE HUNDRED" and
            ' "305" gives " THREE HUNDRED AND FIVE".
            If result.Equals(String.Empty) Then
                result = units(hundreds) & " HUNDRED" & result
            Else
                result = units(hundreds) & " HUNDRED AND" & result
            End If
        End If

        Return result
    End Function
    ''' <summary>
    ''' Given a string, an inital base, and the desired target base, return the second string of characters
    ''' representing the original number.
    ''' </summary>
    ''' <param name="s">
    ''' String to Convert
    ''' </param>
    ''' <param name="FromBase">
    ''' Base #1  - Current base of s
    ''' </param>
    ''' <param name="ToBase">
    ''' Base #2  - Base to convert to
    ''' </param>
    ''' <returns>
    ''' s in base ToBase
    ''' </returns>
    ''' <remarks>
    ''' <para>Bases 2-36 are supported for the CHARACTERS below. A value with a
    ''' higher base (ie 28) may use any character from the these characters 
    ''' for up to and including its base (ie 28)</para>
    ''' <para>
    ''' CHARACTERS = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"
    ''' </para>
    ''' </remarks>
    Function ConvertBases(ByVal s As String, _
                          ByVal FromBase As Integer, _
                          ByVal ToBase As Integer) As String

        '  s - String to Convert
        '  FromBase - Current base of s
        '  ToBase - Base to convert to

        ' Return s in base ToBase

        'Bases 2-36 are supported 
        '   Characters used
        '    "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"

        If String.IsNullOrEmpty(s) Then Return ""
        'Ensure bases are supported
        If (FromBase < 2) Or (FromBase > 36) Or (ToBase < 2) Or (ToBase > 36) Then Return ""
        ' Upper-casing first lets lower-case letters pass the digit check and the IndexOf lookup.
        ' The allowed class is the first FromBase characters of the digit string, so base 16
        ' allows 0-9 and A-F.
        s = s.ToUpper
        'Ensure string does not contain any invalid digits
        If Not System.Text.RegularExpressions.Regex.IsMatch( _
                      s, _
                      "^[" & "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ".Substring(0, FromBase) & "]*$") Then Return ""

        Dim Count As Integer
        'The length of s will be the upper bound of the array s
        Count = s.Length
        'This array will contain each value of each character
        'in s
        Dim Value(0 To Count) As Integer

        'Grab each value of each character in s
        For i As Integer = s.Length - 1 To 0 Step -1
            ' Value is filled least significant first, so Value(0) holds the last character of s.
            ' Its extra top slot at index Count stays 0, so the outer loop below, which runs i up
            ' to Count, adds nothing there.
            Value(s.Length - (i + 1)) = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ".IndexOf(s(i))
        Next

        ' Result and PartSum are digit arrays in base ToBase with place 0 first. PartSum holds
        ' FromBase^i for the current character, and Result holds the running total.
        Dim PartSum(), Result(), Another As Integer
        Dim Answer, MaxLength As Double

        'Maximum length of ToBase required to represent s in base ToBase
        MaxLength = Count * ((FromBase / ToBase) + 1)

        ' MaxLength is an upper estimate of the output length; the ten spare slots take carries
        ' that run past it.
        ReDim PartSum(MaxLength + 10)
        ReDim Result(MaxLength + 10)

        ' PartSum starts at 1, the weight of the least significant character.
        PartSum(0) = 1 ' s(0)*(1*N)=N 

        'Multiply value of each character of s in base FromBase by 
        'Increasing powers of FromBase
        For i As Integer = 0 To Count
            ' Adds PartSum times Value(i) place by place, and after each add carries upward until
            ' a place is below ToBase. Example "FF" from 16 to 2: i 0 adds 15 at place 0, carried
            ' to 1111; PartSum becomes 16, carried to 10000; i 1 adds 15 at place 4, giving
            ' 11111111.
            For k As Integer = 0 To MaxLength
                Result(k) += PartSum(k) * Value(i)
                Another = k

                While (Result(Another)) >= ToBase
                    Result(Another + 1) += (Result(Another) \ ToBase)
                    Result(Another) = Result(Another) Mod ToBase
                    Another += 1
                End While
            Next

            ' Moves the weight on to the next character by multiplying every place by FromBase,
            ' then carries from place 0 upward while a place is at least ToBase.
            For k As Integer = 0 To MaxLength
                PartSum(k) *= FromBase
            Next

            Another = 0

            While (PartSum(Another)) >= ToBase
                PartSum(Another + 1) += (PartSum(Another) \ ToBase)
                PartSum(Another) = PartSum(Another) Mod ToBase
                Another += 1
            End While
        Next

        ConvertBases = String.Empty

        Another = MaxLength
        ' Leading zeros are skipped from MaxLength downward, but place 0 is always written, so a
        ' zero input gives "0".
        While (Result(Another) = 0) And (Another > 0)
            Another -= 1
        End While

        Do While Another >= 0
            ' Places are written from most to least significant, each mapped back through the
            ' digit string.
            ConvertBases += ("0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"(Result(Another)))
            Another -= 1
        Loop

        If String.IsNullOrEmpty(ConvertBases) Then ConvertBases = "0"

    End Function

    ''' <summary>
    ''' Converts each numeric line from binary to octal by way of decimal, so "1010" reads as 10 and
    ''' is written as "12". Non-numeric lines are left as they are, and any exception returns TextA
    ''' whole.
    ''' </summary>
    Function BIN2OCT_lbyl(ByVal TextA As String) As String
        Try
            BIN2OCT_lbyl = ""
            Dim array() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(array) To UBound(array)
                If IsNumeric(Trim(array(i))) Then

                    array(i) = dec2baseN(baseN2dec(array(i), 2), 8)

                End If

            Next
            Return (Join(array, vbNewLine))

        Catch ex As Exception

            Return TextA

        End Try
    End Function
    ''' <summary>
    ''' Passes TextA, x and y to parser.Parse and returns its result. Any exception gives 0, which
    ''' the String return type turns into "0".
    ''' </summary>
    Function CalcMath(TextA As String, x As String, y As String) As String

        Try
            Dim PS As parser = New parser
            CalcMath = PS.Parse(TextA, x, y)
        Catch ex As Exception

            Return 0

        End Try


    End Function

    ''' <summary>
    ''' Octal to hex by way of decimal: "17" reads as 15 and comes back as "F".
    ''' </summary>
    Function OCT2HEX_lbyl(ByVal TextA As String) As String
        Try
            OCT2HEX_lbyl = ""
            Dim array() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(array) To UBound(array)
                If IsNumeric(Trim(array(i))) Then

                    array(i) = dec2baseN(baseN2dec(array(i), 8), 16)

                End If

            Next
            Return (Join(array, vbNewLine))

        Catch ex As Exception

            Return TextA

        End Try
    End Function
    ''' <summary>
    ''' Octal to binary by way of decimal: "17" reads as 15 and becomes "1111".
    ''' </summary>
    Function OCT2BIN_lbyl(ByVal TextA As String) As String 'OCT2BIN
        Try
            OCT2BIN_lbyl = ""
            Dim array() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(array) To UBound(array)
                If IsNumeric(Trim(array(i))) Then


                    array(i) = dec2baseN(baseN2dec(array(i), 8), 2)

                End If

            Next
            Return (Join(array, vbNewLine))

        Catch ex As Exception

            Return TextA

        End Try
    End Function

    ''' <summary>
    ''' Only lines made entirely of hex digits are converted, in upper or lower case; "A" gives
    ''' "1010".
    ''' </summary>
    Function HEX2BIN_lbyl(ByVal TextA As String) As String 'HEX2BIN
        Try
            HEX2BIN_lbyl = ""
            Dim array() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(array) To UBound(array)
                If System.Text.RegularExpressions.Regex.IsMatch(Trim(array(i)), "^[0-9A-Fa-f]+$") Then

                    array(i) = dec2baseN(baseN2dec(array(i), 16), 2)

                End If

            Next
            Return (Join(array, vbNewLine))

        Catch ex As Exception

            Return TextA


        End Try
    End Function
    ''' <summary>
    ''' Hex to octal by way of decimal: "1F" reads as 31 and becomes "37".
    ''' </summary>
    Function HEX2OCT_lbyl(ByVal TextA As String) As String
        Try
            HEX2OCT_lbyl = ""
            Dim array() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(array) To UBound(array)
                If System.Text.RegularExpressions.Regex.IsMatch(Trim(array(i)), "^[0-9A-Fa-f]+$") Then

                    array(i) = dec2baseN(baseN2dec(array(i), 16), 8)

                End If

            Next
            Return (Join(array, vbNewLine))

        Catch ex As Exception

            Return TextA


        End Try
    End Function
    ''' <summary>
    ''' Each numeric line goes straight to dec2baseN, so "10" gives "1010".
    ''' </summary>
    Function Dec2BIN_lbyl(ByVal TextA As String) As String

        Try
            Dec2BIN_lbyl = ""
            Dim array() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(array) To UBound(array)
                If IsNumeric(Trim(array(i))) Then

                    array(i) = dec2baseN(array(i), 2)

                End If

            Next
            Return (Join(array, vbNewLine))

        Catch ex As Exception

            Return TextA


        End Try
    End Function
    ''' <summary>
    ''' Each numeric line goes straight to dec2baseN with base 8, so "64" gives "100".
    ''' </summary>
    Function Dec2OCT_lbyl(ByVal TextA As String) As String
        Try
            Dec2OCT_lbyl = ""
            Dim array() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(array) To UBound(array)
                If IsNumeric(Trim(array(i))) Then

                    array(i) = dec2baseN(array(i), 8)

                End If

            Next
            Return (Join(array, vbNewLine))

        Catch ex As Exception

            Return TextA


        End Try
    End Function
    ''' <summary>
    ''' Prefixes each line with its zero-based index plus Startby, with no separator, so Startby 1
    ''' turns the lines "a" and "b" into "1a" and "2b". Lines are split on vbNewLine, a carriage
    ''' return and line feed pair, so text broken only by line feeds counts as one line.
    ''' </summary>
    Function numbering_lbyl(ByVal TextA As String, ByVal Startby As Long) As String 'numbering
        Try

            numbering_lbyl = ""
            Dim array() As String = Split(TextA, vbNewLine)
            For i As Long = LBound(array) To UBound(array)

                array(i) = (i + Startby) & array(i)

            Next
            Return (Join(array, vbNewLine))

        Catch ex As Exception

            Return TextA


        End Try
    End Function

End Module
