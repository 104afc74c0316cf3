''' <summary>
''' Keeps a text value in DATA and raises Changed with the stored string every time DATA is
''' assigned. Some buttons keep a list of integers in ListBox1: add, insert before the selection,
''' remove the selected items, and clear. The other buttons rewrite DATA. If the list is empty, they
''' prompt for text and pass DATA with that text to the _lbyl helpers. Otherwise they split DATA
''' into CRLF lines, pass each line to the helpers with a list item chosen by position, then join
''' the lines and assign the result back.
''' </summary>
Public Class ItemsDeleter

    ''' <summary>
    ''' The setter stores any assigned Object here, converted to String implicitly.
    ''' </summary>
    Private _data As String
    Public Event Changed(ByVal e As String)

    Public Property DATA() As Object
        Get
            Return _data
        End Get
        Set(ByVal value As Object)
            _data = value
            ' Fires on every assignment, even when the value is unchanged.
            RaiseEvent Changed(_data)
        End Set
    End Property

    Private Sub VistaButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VistaButton1.Click
        Dim entered = InputBox("")
        ' Empty input, which is also what a cancelled InputBox returns, is ignored, and so is
        ' non-numeric input. CInt rounds decimals, so "2.5" becomes 2.
        If Not entered = "" Then
            If IsNumeric(entered) Then
                ListBox1.Items.Add(CInt(entered))
            End If
        End If
    End Sub
    Private Sub VistaButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VistaButton2.Click
        If ListBox1.SelectedIndex = -1 Then
            MsgBox("Select an item")
            Return
        End If
        Dim entered = InputBox("")
        If Not entered = "" Then
            If IsNumeric(entered) Then
                ' Inserting at the selected index puts the new number before the selected item:
                ' selecting index 1 in [5,7] gives [5,n,7].
                ListBox1.Items.Insert(ListBox1.SelectedIndex, CInt(entered))
            End If
        End If
    End Sub

    Private Sub VistaButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VistaButton4.Click
        ' Removes from the highest selected position down, so the positions still to be removed
        ' are not shifted by earlier removals.
        For i = (ListBox1.SelectedItems.Count - 1) To 0 Step -1
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndices(i))
        Next
    End Sub

    Private Sub VistaButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VistaButton5.Click
        ListBox1.Items.Clear()

    End Sub

    Private Sub VistaButton6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VistaButton6.Click
        If ListBox1.Items.Count = 0 Then
            Dim l = InputBox("input text you wish add on left")
            If Not l = "" Then
                DATA = SetLeft_lbyl(DATA, l)
            End If
        Else
            ' Trim turns Nothing into "", so an unset DATA is rejected here too.
            If Trim(Me.DATA) = "" Then
                MsgBox("there is no thing") : Return
            End If

            Dim ar() As String = Split(Me.DATA, vbCrLf)

            Dim j As Long = 0
            For i As Long = 0 To UBound(ar)
                ' Wraps j so the list items repeat: with 2 items and 5 lines, the lines get items
                ' 0,1,0,1,0.
                If j > ListBox1.Items.Count - 1 Then j = 0
                ar(i) = RemoveLeftChar2_lbyl(ar(i), ListBox1.Items(j))
                j += 1
            Next

            DATA = Join(ar, vbCrLf)
        End If
    End Sub

    Private Sub VistaButton7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VistaButton7.Click
        If ListBox1.Items.Count = 0 Then
            Dim l = InputBox("input text you wish add on right")
            If Not l = "" Then
                DATA = SetRight_lbyl(DATA, l)
            End If
        Else
            If Trim(Me.DATA) = "" Then
                MsgBox("there is no thing") : Return
            End If

            Dim ar() As String = Split(Me.DATA, vbCrLf)

            Dim j As Long = 0
            For i As Long = 0 To UBound(ar)
                If j > ListBox1.Items.Count - 1 Then j = 0
                ar(i) = RemoveRightChar2_lbyl(ar(i), ListBox1.Items(j))
                j += 1
            Next

            DATA = Join(ar, vbCrLf)

        End If
    End Sub

    Private Sub VistaButton8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VistaButton8.Click
        If ListBox1.Items.Count = 0 Then
            Dim l = InputBox("input text you wish add on left")
            If Not l = "" Then
                ' The same entered text goes to both helpers, right first, and each assignment
                ' raises Changed.
                DATA = SetRight_lbyl(DATA, l)
                DATA = SetLeft_lbyl(DATA, l)
            End If
        Else
            If Trim(Me.DATA) = "" Then
                MsgBox("there is no thing") : Return
            End If

            Dim ar() As String = Split(Me.DATA, vbCrLf)

            Dim j As Long = 0
            For i As Long = 0 To UBound(ar)
                If j > ListBox1.Items.Count - 1 Then j = 0
                ' The left helper's result is passed to the right helper with the same list item.
                ar(i) = RemoveRightChar2_lbyl(RemoveLeftChar2_lbyl(ar(i), ListBox1.Items(j)), ListBox1.Items(j))
                j += 1
            Next

            DATA = Join(ar, vbCrLf)

        End If
    End Sub
End Class
