Public Class Convertor

    ' Changed event
    '
    ' Fires when the DATA value is set
    Public Event Changed(ByVal e As String)

    ' DATA property
    '
    ' Holds the value that was set
    Dim _data As String
    Public Property DATA() As Object
        Get
            Return _data
        End Get
        Set(ByVal Value As Object)

            ' Store value
            _data = Value

            ' Fire the event when the value is set
            RaiseEvent Changed(_data)

        End Set
    End Property

    Private Sub VistaButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton2.Click
        TextBox1.Text = ""
        TextBox2.Text = ""

    End Sub

    Private Sub Convertor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Default conversion is from base 2 (index 0) to base 3 (index 1).
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 1
    End Sub

    Private Sub VistaButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton1.Click
        Try
            ' List position plus two gives the base: index 0 is base 2 and index 14 is base 16.
            ' The source base is passed as text, the target base as a number.
            TextBox2.Text = ConverNumber.dec2baseN(ConverNumber.baseN2dec(TextBox1.Text, CStr(ComboBox1.SelectedIndex + 2)), ComboBox2.SelectedIndex + 2)
        Catch ex As Exception

        End Try

    End Sub
End Class
