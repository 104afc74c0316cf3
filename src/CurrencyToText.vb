' Keeps a string behind the DATA property and raises Changed on every set; one button writes
' Curr2Text's wording of TextBox29's number into TextBox30, the other rewrites DATA through
' basTextEditor.C2Sbyl.
Partial Public Class CurrencyToText
    Private _data As String
    Event Changed(ByVal e As String)
    Sub New()
        InitializeComponent()
    End Sub

    Public Property DATA() As Object
        Get
            Return _data
        End Get
        Set(ByVal value As Object)
            _data = value
            RaiseEvent Changed(_data) ' Occurs when you change the property in the control
        End Set
    End Property
    Private Sub VistaButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaButton1.Click
        ' Val gives 0 for non-numeric text and reads "12abc" as 12.
        Me.TextBox30.Text = ConverNumber.Curr2Text(Val(Me.TextBox29.Text), "", "", "", "", False)
    End Sub

    Private Sub CommandLink1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink1.Click
        Me.DATA = basTextEditor.C2Sbyl(Me.DATA)
    End Sub
End Class
