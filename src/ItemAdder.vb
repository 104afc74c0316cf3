''' <summary>
''' Lets the user build a list of strings in ListBox1 and then decorate each line of the multi-line
''' DATA text with those strings as prefixes, suffixes or both. DATA is the shared state, and every
''' assignment through its property raises Changed, so listeners see each edit. The decorating
''' handlers split DATA on vbNewLine, walk the lines forward or backward, pick list items cyclically
''' or in a back-and-forth order, then join the lines again. With an empty list they prompt for one
''' string and pass it with DATA to SetLeft_lbyl and/or SetRight_lbyl.
''' </summary>
Public Class ItemAdder

    Private _data As String
    Public Event Changed(ByVal e As String)
    ''' <summary>
    ''' Untyped, so it holds Object; the setter raises Changed on every assignment, even when the
    ''' value is unchanged.
    ''' </summary>
    Public Property DATA()
        Get
            Return _data
        End Get
        Set(ByVal value)
            _data = value
            RaiseEvent Changed(_data)
        End Set
    End Property

    Private Sub VistaButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VistaButton1.Click
        Dim s As String = InputBox("")
        ' An empty reply, including Cancel, adds nothing.
        If s <> "" Then ListBox1.Items.Add(s)
    End Sub

    Private Sub VistaButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VistaButton2.Click
        If ListBox1.SelectedIndex = -1 Then
            MsgBox("Select an item")
        Else
            Dim s As String = InputBox("")
            ' Inserting at SelectedIndex places the new item before the selected one.
            If s <> "" Then ListBox1.Items.Insert(ListBox1.SelectedIndex, s)
        End If
    End Sub

    Private Sub VistaButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VistaButton4.Click
        ' Removing from the highest selected position down keeps the remaining SelectedIndices
        ' valid, since each RemoveAt shifts only later items.
        For i = ListBox1.SelectedItems.Count - 1 To 0 Step -1
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndices(i))
        Next
    End Sub

    Private Sub VistaButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VistaButton5.Click
        ListBox1.Items.Clear()
    End Sub

    Private Sub VistaButton6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VistaButton6.Click
        ' With no list items, one prompted string replaces the per-line rotation.
        If ListBox1.Items.Count = 0 Then
            Dim s As String = InputBox("input text you wish add on left")
            If s <> "" Then
                DATA = SetLeft_lbyl(DATA, s)
            End If
            Exit Sub
        End If

        ' Whitespace-only text stops here with a message.
        If Trim(DATA) = "" Then
            MsgBox("there is no thing")
            Exit Sub
        End If

        Dim STR() As String = Split(DATA, vbNewLine)

        Dim x As Long = 0

        Dim st As Long, en As Long, bb As Long
        ' RadioButton3 walks lines last to first, so the first list item lands on the last line.
        If RadioButton3.Checked = True Then
            st = UBound(STR)
            en = 0
            bb = -1
        Else
            st = 0
            en = UBound(STR)
            bb = 1
        End If

        Dim toma As Boolean
        For i = st To en Step bb
            ' Wraps x to the first item; in cyclic mode with 3 items lines get 0,1,2,0,1... This
            ' also resets the -1 the bounce mode reaches with a single item.
            If x > ListBox1.Items.Count - 1 Or x < 0 Then
                x = 0
            End If
            STR(i) = ListBox1.Items(x) & STR(i)

            ' Bounce mode flips direction at either end; with 3 items the lines get items
            ' 0,1,2,1,0,1,2.
            If RadioButton1.Checked = True Then
                If x >= ListBox1.Items.Count - 1 Then
                    toma = True
                ElseIf x <= 0 Then
                    toma = False
                End If

                If toma = True Then
                    x -= 1
                End If

                If toma = False Then
                    x += 1
                End If
            Else
                x += 1
            End If
        Next

        ' Rejoining restores the line breaks, and the single assignment raises Changed once.
        DATA = Join(STR, vbNewLine)
    End Sub
    Private Sub VistaButton7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VistaButton7.Click
        If ListBox1.Items.Count = 0 Then
            Dim s As String = InputBox("input text you wish add on right")
            If s <> "" Then
                DATA = SetRight_lbyl(DATA, s)
            End If
            Exit Sub
        End If

        If Trim(DATA) = "" Then
            MsgBox("there is no thing")
            Exit Sub
        End If

        Dim STR() As String = Split(DATA, vbNewLine)

        Dim x As Long = 0

        Dim st As Long, en As Long, bb As Long
        If RadioButton3.Checked = True Then
            st = UBound(STR)
            en = 0
            bb = -1
        Else
            st = 0
            en = UBound(STR)
            bb = 1
        End If

        Dim toma As Boolean
        For i = st To en Step bb
            If x > ListBox1.Items.Count - 1 Or x < 0 Then
                x = 0
            End If
            ' Same traversal as the left-side handler, but the item is appended to the line.
            STR(i) = STR(i) & ListBox1.Items(x)

            If RadioButton1.Checked = True Then
                If x >= ListBox1.Items.Count - 1 Then
                    toma = True
                ElseIf x <= 0 Then
                    toma = False
                End If

                If toma = True Then
                    x -= 1
                End If

                If toma = False Then
                    x += 1
                End If
            Else
                x += 1
            End If

        Next

        DATA = Join(STR, vbNewLine)
    End Sub

    Private Sub VistaButton8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VistaButton8.Click
        If ListBox1.Items.Count = 0 Then
            Dim s As String = InputBox("input text you wish add on left")
            If s <> "" Then
                ' Both calls receive the same prompted string, and each assignment raises Changed
                ' separately.
                DATA = SetRight_lbyl(DATA, s)
                DATA = SetLeft_lbyl(DATA, s)
            End If
            Exit Sub
        End If

        If Trim(DATA) = "" Then
            MsgBox("there is no thing")
            Exit Sub
        End If

        Dim STR() As String = Split(DATA, vbNewLine)

        Dim x As Long = 0

        Dim st As Long, en As Long, bb As Long
        If RadioButton3.Checked = True Then
            st = UBound(STR)
            en = 0
            bb = -1
        Else
            st = 0
            en = UBound(STR)
            bb = 1
        End If

        Dim toma As Boolean
        For i = st To en Step bb
            If x > ListBox1.Items.Count - 1 Or x < 0 Then
                x = 0
            End If
            ' The same item wraps both sides, so item "*" and line "a" give "*a*".
            STR(i) = ListBox1.Items(x) & STR(i) & ListBox1.Items(x)

            If RadioButton1.Checked = True Then
                If x >= ListBox1.Items.Count - 1 Then
                    toma = True
                ElseIf x <= 0 Then
                    toma = False
                End If

                If toma = True Then
                    x -= 1
                End If

                If toma = False Then
                    x += 1
                End If
            Else
                x += 1
            End If

        Next

        ' Writes all decorated lines back in one assignment.
        DATA = Join(STR, vbNewLine)
    End Sub
End Class
