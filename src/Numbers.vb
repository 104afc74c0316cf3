' Builds a run of values from a start to an end by a step, in decimal, hexadecimal, octal, binary,
' a custom base, letters or sexagesimal, as chosen by the radio buttons, and appends it to DATA.
' The button handler reads the From, To and Step boxes, turns them into Long values through
' ConverNumber, Asc or mbases, loops, and formats each value back into its notation. Each value is
' followed by the separator text from txtStrbet. When a radio button becomes checked, its handler
' loads sample values into the three boxes. Setting DATA stores the text in _data and raises
' Changed with the whole accumulated text.
Imports SelteMex.mbases

Public Class Numbers
    ''' <summary>
    ''' Holds all output produced so far. It is a String while DATA is an Object, so each assignment
    ''' through DATA is converted to String.
    ''' </summary>
    Dim _data As String
    Public Event Changed(ByVal e As String)
    Public Property DATA() As Object
        Get
            Return _data
        End Get
        Set(ByVal value As Object)
            ' The value is converted to String here, and Changed then receives the full text, not
            ' only the newly added part.
            _data = value
            RaiseEvent Changed(_data)
        End Set
    End Property
    Private Sub VistaButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton1.Click
        Dim f, t As String
        Dim ds As String = ""
        If RadioDec.Checked = True Then
            ' A From text that differs from its Val round trip keeps leading zeros, for example
            ' "007" gives 7 and then "7". In that case f becomes a zero mask of the text's length,
            ' "000", so Format pads 7 to "007" and 10 to "010". Otherwise f is "0", which adds no
            ' padding.
            If txtfrom.Text <> CStr(Val(txtfrom.Text)) Then
                f = StrDup(Len(txtfrom.Text), "0") 'fix number length to f
            Else
                f = 0 'fix number length to f
            End If
            Dim aa, bb As Long
            aa = Val(txtfrom.Text)
            bb = Val(txtto.Text)
            Dim st As Long = Val(txtStep.Text) 'step
            ' With a zero step the For loop would never move towards bb and would never end.
            If st = 0 Then MsgBox("The step can't be zero") : Exit Sub
            ' Both ends are included. A negative step counts down, and a step pointing away from
            ' bb runs no iterations, which leaves ds empty.
            For f1 As Long = aa To bb Step st
                ' The separator is also appended after the last value.
                ds = ds & Format(f1, f) & txtStrbet.Text
            Next
        End If
        If RadioHex.Checked = True Then
            ' Same leading-zero check as the decimal case, but the round trip goes through base
            ' 16. If it changes the text, t becomes the length of the From text, and fillbyzero pads
            ' each value to it.
            If txtfrom.Text <> ConverNumber.dec2baseN(ConverNumber.baseN2dec(txtfrom.Text, 16), 16) Then
                t = Len(txtfrom.Text)
            Else
                t = 0
            End If
            Dim hf, ht As Long
            hf = Val(ConverNumber.baseN2dec(txtfrom.Text, 16))
            ht = Val(ConverNumber.baseN2dec(txtto.Text, 16))
            ' The step is read in base 16 as well, so a step of "A" advances by 10.
            Dim hst As Long = Val(ConverNumber.baseN2dec(txtStep.Text, 16))
            If hst = 0 Then MsgBox("The step can't be zero") : Exit Sub
            For h As Long = hf To ht Step hst
                ds = ds & fillbyzero(ConverNumber.dec2baseN(h, 16), t) & txtStrbet.Text
            Next
        End If
        If RadioCustom.Checked = True Then
            ' The base for the custom mode is taken as it stands from the TxtCustom text and
            ' passed to both conversions.
            If txtfrom.Text <> ConverNumber.dec2baseN(ConverNumber.baseN2dec(txtfrom.Text, TxtCustom.Text), TxtCustom.Text) Then
                t = Len(txtfrom.Text)
            Else
                t = 0
            End If
            Dim hf, ht As Long
            hf = Val(ConverNumber.baseN2dec(txtfrom.Text, TxtCustom.Text))
            ht = Val(ConverNumber.baseN2dec(txtto.Text, TxtCustom.Text))
            Dim hst As Long = Val(ConverNumber.baseN2dec(txtStep.Text, TxtCustom.Text))
            If hst = 0 Then MsgBox("The step can't be zero") : Exit Sub
            For h As Long = hf To ht Step hst
                ds = ds & fillbyzero(ConverNumber.dec2baseN(h, TxtCustom.Text), t) & txtStrbet.Text
            Next
        End If
        If RadioOCT.Checked = True Then
            If txtfrom.Text <> ConverNumber.dec2baseN(ConverNumber.baseN2dec(txtfrom.Text, 8), 8) Then
                t = Len(txtfrom.Text)
            Else
                t = 0
            End If
            Dim hf, ht As Long
            hf = Val(ConverNumber.baseN2dec(txtfrom.Text, 8))
            ht = Val(ConverNumber.baseN2dec(txtto.Text, 8))
            Dim hst As Long = Val(ConverNumber.baseN2dec(txtStep.Text, 8))
            If hst = 0 Then MsgBox("The step can't be zero") : Exit Sub
            For h As Long = hf To ht Step hst
                ds = ds & fillbyzero(ConverNumber.dec2baseN(h, 8), t) & txtStrbet.Text
            Next
        End If
        If RadioABC.Checked = True Then
            Dim hf, ht As Long
            ' Asc reads only the first character, so From "AB" and To "D" run from A to D.
            If txtfrom.Text = "" Or txtto.Text = "" Then MsgBox("there is no data") : Exit Sub
            hf = Asc(txtfrom.Text)
            ht = Asc(txtto.Text)
            ' For letters the step is a plain decimal number read by Val, not a character.
            Dim hst As Long = Val(txtStep.Text)
            If hst = 0 Then MsgBox("The step can't be zero") : Exit Sub
            For h As Long = hf To ht Step hst
                ' Each character code is turned back into a character, so A to Z with step 2 gives
                ' A, C, E and so on up to Y.
                ds = ds & Chr(h) & txtStrbet.Text
            Next
        End If
        If RadioBin.Checked = True Then
            If txtfrom.Text <> ConverNumber.dec2baseN(ConverNumber.baseN2dec(txtfrom.Text, 2), 2) Then
                t = Len(txtfrom.Text)
            Else
                t = 0
            End If
            Dim hf, ht As Long
            hf = Val(ConverNumber.baseN2dec(txtfrom.Text, 2))
            ht = Val(ConverNumber.baseN2dec(txtto.Text, 2))
            Dim hst As Long = Val(ConverNumber.baseN2dec(txtStep.Text, 2))
            If hst = 0 Then MsgBox("The step can't be zero") : Exit Sub
            For h As Long = hf To ht Step hst
                ds = ds & fillbyzero(ConverNumber.dec2baseN(h, 2), t) & txtStrbet.Text
            Next
        End If
        ' Any exception from the sexagesimal conversions or the loop lands in the Catch block,
        ' which shows the expected input pattern and skips this block.
        Try
            If Radiosex.Checked = True Then
                Dim hf, ht As Long
                hf = mbases.ConvertBase(txtfrom.Text, mbases.Bases.ebSexagesimal, mbases.Bases.ebDecimal, -1, 1.0E-27, 0)
                ht = mbases.ConvertBase(txtto.Text, mbases.Bases.ebSexagesimal, mbases.Bases.ebDecimal, -1, 1.0E-27, 0)
                Dim hst As Long = mbases.ConvertBase(txtStep.Text, mbases.Bases.ebSexagesimal, mbases.Bases.ebDecimal, -1, 1.0E-27, 0)
                If hst = 0 Then MsgBox("The step can't be zero") : Exit Sub
                For h As Long = hf To ht Step hst
                    ' The padding width passed to fillbysex is the length of the From text.
                    ds = ds & basTextEditor.fillbysex(mbases.ConvertBase(h, mbases.Bases.ebDecimal, mbases.Bases.ebSexagesimal, -1, 1.0E-27, 0), txtfrom.Text.Length) & txtStrbet.Text
                Next
            End If
        Catch ex As Exception
            MsgBox("try write it in format (00:00:00:)")
        End Try

        Try
            ' An earlier sequence is kept, and the new one goes on a new line after it. The empty
            ' Catch discards any failure raised while DATA is being set.
            If _data <> "" Then
                DATA = DATA & vbCrLf & ds
            Else
                DATA = ds
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RadioDec_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioDec.CheckedChanged
        If RadioDec.Checked = True Then
            ' Selecting a mode replaces whatever is in the three boxes with sample values for that
            ' notation.
            txtfrom.Text = 0
            txtto.Text = 10
            txtStep.Text = 1
        End If
    End Sub

    Private Sub RadioHex_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioHex.CheckedChanged
        If RadioHex.Checked = True Then
            txtfrom.Text = 0
            txtto.Text = "A"
            txtStep.Text = 1
        End If
    End Sub

    Private Sub RadioABC_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioABC.CheckedChanged
        If RadioABC.Checked = True Then
            txtfrom.Text = "A"
            txtto.Text = "Z"
            txtStep.Text = 1
        End If
    End Sub

    Private Sub RadioOCT_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioOCT.CheckedChanged
        If RadioOCT.Checked = True Then
            txtfrom.Text = "1"
            txtto.Text = "8"
            txtStep.Text = 1
        End If
    End Sub

    Private Sub RadioBin_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioBin.CheckedChanged
        If RadioBin.Checked = True Then
            txtfrom.Text = "1"
            txtto.Text = "100"
            txtStep.Text = 1
        End If
    End Sub

    Private Sub RadioCustom_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioCustom.CheckedChanged
        If RadioCustom.Checked = True Then
            txtfrom.Text = "1"
            txtto.Text = "14"
            txtStep.Text = 1
        End If
        ' This line sits outside the If, so it also runs when Custom is unchecked and hides the
        ' base box again.
        TxtCustom.Visible = RadioCustom.Checked
    End Sub

    Private Sub Radiosex_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Radiosex.CheckedChanged
        If Radiosex.Checked = True Then
            ' The sample sexagesimal values are made by converting 1, 100 and 1 from decimal, so
            ' the boxes show the format the button handler expects to parse.
            txtfrom.Text = mbases.ConvertBase(1, mbases.Bases.ebDecimal, mbases.Bases.ebSexagesimal, -1, 1.0E-27, 0)
            txtto.Text = mbases.ConvertBase(100, mbases.Bases.ebDecimal, mbases.Bases.ebSexagesimal, -1, 1.0E-27, 0)
            txtStep.Text = mbases.ConvertBase(1, mbases.Bases.ebDecimal, mbases.Bases.ebSexagesimal, -1, 1.0E-27, 0)
        End If
    End Sub
End Class
