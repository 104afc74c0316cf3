''' <summary>
''' Joins two blocks of text line by line: each output line is the left line, the separator from
''' TextBox8, then the right line, and a side that runs out of lines adds nothing. The click handler
''' packs the inputs and starts the background worker, which reports percentage progress and returns
''' the joined text. On completion the result is assigned to DATA, which raises Changed with it.
''' </summary>
Public Class GrJoin


    Public Event Changed(ByVal e As String)

    Private _data As String
    ''' <summary>
    ''' Stores any assigned value as a string and raises Changed on every set, even when the value
    ''' is unchanged.
    ''' </summary>
    Public Property DATA As Object
        Get
            Return _data
        End Get
        Set(ByVal value As Object)

            _data = CStr(value)

            RaiseEvent Changed(_data)
        End Set
    End Property

    Private Sub VistaButton1_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton1.Click
        ' A click while a join is still running is ignored; the running join hands back its result.
        If BackgroundWorker1.IsBusy Then Exit Sub
        ' Slots hold left lines, right lines, the separator and the skip-empty flag, which DoWork
        ' reads by index.
        Dim ArrA(3) As Array

        Dim ArrL() As String = Split(TextBox6.Text, vbNewLine)
        Dim ArrR() As String = Split(TextBox7.Text, vbNewLine)
        ArrA(0) = ArrL
        ArrA(1) = ArrR
        ArrA(2) = {TextBox8.Text}
        ArrA(3) = {CheckBox1.Checked}
        BackgroundWorker1.RunWorkerAsync(ArrA)
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Dim ArrL() As String = CType(e.Argument(0), String())
        Dim ArrR() As String = CType(e.Argument(1), String())
        Dim Cuttf As String
        For x As Integer = 0 To If(UBound(ArrL) > UBound(ArrR), UBound(ArrL), UBound(ArrR))
            Cuttf = ""
            ' With the flag set, a row that is blank or missing on both sides stays empty instead
            ' of becoming just the separator.
            If e.Argument(3)(0) = True AndAlso ((x > UBound(ArrL) OrElse ArrL(x) = "") And (x > UBound(ArrR) OrElse ArrR(x) = "")) Then
            Else
                If x <= UBound(ArrL) Then Cuttf = ArrL(x)

                Cuttf = Cuttf & e.Argument(2)(0)
                If x <= UBound(ArrR) Then Cuttf = Cuttf & ArrR(x)
            End If

            ' Rows are written over the longer array in place, so its length sets the output row
            ' count; on equal lengths the right array is used.
            If UBound(ArrL) > UBound(ArrR) Then
                ArrL(x) = Cuttf
            Else
                ArrR(x) = Cuttf
            End If
            ' For example, four rows report 25, 50, 75 and 100.
            BackgroundWorker1.ReportProgress(((1 + x) / (If(UBound(ArrL) > UBound(ArrR), UBound(ArrL), UBound(ArrR)) + 1)) * 100)
        Next

        If UBound(ArrL) > UBound(ArrR) Then
            e.Result = Join(ArrL, vbNewLine)
        Else
            e.Result = Join(ArrR, vbNewLine)
        End If
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(sender As System.Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        DATA = e.Result
    End Sub
End Class
