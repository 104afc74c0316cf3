''' <summary>
''' Holds a text value in DATA and, on each button click, applies a helper to it as many times as a
''' box says, using TextBox39 as the helper's argument, with every new value announced through
''' Changed.
''' </summary>
Public Class SplitText
    Private _data As String

    Public Event Changed(ByVal e As String)
    Public Property DATA() As Object
        Get
            Return _data
        End Get
        Set(ByVal value As Object)
            _data = value
            ' Raised on every assignment, so a loop that reassigns DATA fires Changed once per
            ' pass.
            RaiseEvent Changed(_data)
        End Set
    End Property
    'TL split
    Private Sub VistaButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton1.Click
        ' Any exception ends the loop silently, leaving DATA as the last completed pass set it.
        Try
            Dim lCnt As Long
            ' Val of empty text gives 0, so the loop never runs; "3" runs it three times, each
            ' pass working on the previous result.
            For lCnt = 1 To Val(TextBox38.Text)
                DATA = RemoveLeftarray_lbyl(DATA, TextBox39.Text)
            Next
        Catch ex As Exception

        End Try
    End Sub
    
    Private Sub TextBox38_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox38.KeyPress
        ' Digits and control keys such as Backspace pass; anything else is blocked with a message.
        If Char.IsNumber(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            MessageBox.Show("plz click numbers only")
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox40_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox40.KeyPress
        If Char.IsNumber(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            MessageBox.Show("plz click numbers only")
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox40_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub VistaButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton2.Click
        Try
            Dim lCnt As Long
            For lCnt = 1 To Val(TextBox40.Text)
                DATA = RemoveRightarray_lbyl(DATA, TextBox39.Text)
            Next
        Catch ex As Exception

        End Try

    End Sub
End Class
