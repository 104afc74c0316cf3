''' <summary>
''' Keeps string items with attached tags in an array-backed binary search tree whose slots start at
''' 1, where a Left, Right or Parent of 0 means no link. AddItem walks down from node 1 to place
''' each new item and drops any exact duplicate. SortItems runs the recursive Sort walk to collect
''' items and tags in ascending order, optionally reversed. Clear empties the tree for reuse.
''' </summary>
Public Class clsTree
    Private Structure NodeType
        Dim item As String
        Dim Left As Long
        Dim Right As Long
        Dim Parent As Long
        Dim Tag As String
    End Structure
    Dim Nodes() As NodeType
    Dim NoNodes As Long
    Dim Sorted() As String
    Dim NoSorted As Long
    Dim ItemTags() As String
    Public Sub Clear()
        NoNodes = 0
        ' ReDim without Preserve discards the old nodes, so their links cannot carry over into new
        ' items.
        ReDim Nodes(1) ' So that it clears
    End Sub 'Clear
    Public Function SortItems(ByVal Reverse As Boolean, ByRef Results() As String, ByRef Tags() As String) As Integer
        Dim Result As Integer
        Dim i As Integer
        Dim j As Integer
        ' Sort grows Sorted itself, but ItemTags is only sized here, so it needs one slot per
        ' node.
        ReDim Sorted(NoNodes) : ReDim ItemTags(NoNodes)
        NoSorted = 0
        If NoNodes > 0 Then Sort(1)
        Result = NoSorted
        ReDim Results(NoSorted) : ReDim Tags(NoSorted)
        If Reverse Then
            ' With 3 items, Sorted(1) lands in Results(3) and Sorted(3) lands in Results(1); index
            ' 0 stays empty.
            j = NoSorted
            For i = 1 To NoSorted
                Results(j) = Sorted(i) : Tags(j) = ItemTags(i)
                j -= 1
            Next i
        Else
            For i = 1 To NoSorted
                Results(i) = Sorted(i) : Tags(i) = ItemTags(i)
            Next i
        End If
        Return Result
    End Function
    Public Sub AddItem(ByVal item As String, ByVal Tag As String)
        Dim i As Integer
        Dim Done As Boolean
        NoNodes += 1
        ReDim Preserve Nodes(NoNodes)
        i = 1
        Nodes(NoNodes).item = item
        Nodes(NoNodes).Tag = Tag
        If NoNodes = 1 Then
            Done = True
        Else
            Do While Not Done
                If item > Nodes(i).item Then
                    If Not (Nodes(i).Right = 0) Then
                        i = Nodes(i).Right
                    Else
                        Nodes(i).Right = NoNodes
                        Nodes(NoNodes).Parent = i
                        Done = True
                    End If
                ElseIf item < Nodes(i).item Then
                    If Not (Nodes(i).Left = 0) Then
                        i = Nodes(i).Left
                    Else
                        Nodes(i).Left = NoNodes
                        Nodes(NoNodes).Parent = i
                        Done = True
                    End If
                Else
                    ' On an equal string, the slot added above is removed, so the first tag stored
                    ' for that item is kept.
                    NoNodes -= 1 ' Not allowing duplicates
                    ReDim Preserve Nodes(NoNodes)
                    Done = True
                End If
            Loop
        End If
    End Sub
    ''' <summary>
    ''' The recursion is as deep as the tree, so items added already in order give a chain as deep
    ''' as the item count.
    ''' </summary>
    Private Sub Sort(ByVal i As Integer)
        If Not (Nodes(i).Left = 0) Then
            Sort(Nodes(i).Left)
        End If
        NoSorted += 1
        ReDim Preserve Sorted(NoSorted)
        Sorted(NoSorted) = Nodes(i).item
        ItemTags(NoSorted) = Nodes(i).Tag
        If Not (Nodes(i).Right = 0) Then
            Sort(Nodes(i).Right)
        End If
    End Sub 'Sort
End Class
