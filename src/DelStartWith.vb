''' <summary>
''' Removes lines from the text held in DATA according to a user-entered string and stores the
''' result back in DATA, which raises Changed. RadioButton4 picks which of the two line-removal
''' routines runs, RadioButton1.Checked is passed to it as a flag, and the radio-button handlers
''' keep Label2's caption matching the current choice.
''' </summary>
Public Class DelStartWith
#Region "DATA"
    Private _data As String
    Public Event Changed(ByVal e As String)

    Public Property DATA() As Object
        Get
            Return _data
        End Get
        Set(ByVal value As Object)
            _data = CStr(value)
            RaiseEvent Changed(_data)
        End Set
    End Property
#End Region

  
    Private Sub CommandLink1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink1.Click
        ' RadioButton4 checked selects RemoveLinethatstarts; any other state selects
        ' RemoveLinethatXstarts.
        If RadioButton4.Checked = True Then
            DATA = RemoveLinethatstarts(CStr(DATA), txtPassword.Text, RadioButton1.Checked)
        Else
            DATA = RemoveLinethatXstarts(CStr(DATA), txtPassword.Text, RadioButton1.Checked)
        End If


    End Sub

    ''' <summary>
    ''' The caption combines two choices: RadioButton4 (plain wording) versus the alternative ("Not"
    ''' wording), and RadioButton1 (start) versus RadioButton2 (end).
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton4.Checked = True Then
            Label2.Text = "If Lines Start With Str:"
        Else
            Label2.Text = "If Lines Not Start With Str:"
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton4.Checked = True Then
            Label2.Text = "If Lines End With Str:"
        Else
            Label2.Text = "If Lines Not End With Str:"
        End If
    End Sub

    ''' <summary>
    ''' Each handler reads the other group's current state, so RadioButton4 and RadioButton2 checked
    ''' gives "If Lines End With Str:".
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton1.Checked = True Then
            Label2.Text = "If Lines Start With Str:"
        Else
            Label2.Text = "If Lines End With Str:"
        End If
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton2.Checked = True Then
            Label2.Text = "If Lines Not End With Str:"
        Else
            Label2.Text = "If Lines Not Start With Str:"
        End If
    End Sub
End Class
