''' <summary>
''' A caller's own IATVItem: the Integer key and String item that IATVList.Add receives.
''' </summary>
Class ListItem
    Implements IATVItem
    Public Property Key() As Integer Implements IATVItem.Key
    Public Property Item() As String Implements IATVItem.Item
End Class

''' <summary>
''' A caller's own IATVList, kept in a VB Collection: indexes start at 1 and keys are Strings.
''' Add creates a key when none is given and returns it through sKey, as IATVList.Add says.
''' </summary>
Class ItemList
    Implements IATVList
    Private ReadOnly mItems As New Collection

    ''' <summary>
    ''' Builds a ListItem that keeps ItemKey as its Integer Key, separate from the String key of the
    ''' Collection. An empty sKey is replaced by a new GUID string and, being ByRef, handed back to
    ''' a variable argument; a literal argument gets no value back. A key already in the Collection
    ''' makes Collection.Add throw.
    ''' </summary>
    Public Function Add(ByRef Item As String, ByRef ItemKey As Integer, Optional ByRef sKey As String = "") As IATVItem Implements IATVList.Add
        Dim NewItem As New ListItem With {.Key = ItemKey, .Item = Item}
        If sKey = "" Then sKey = Guid.NewGuid().ToString()
        mItems.Add(NewItem, sKey)
        Return NewItem
    End Function

    Default Public ReadOnly Property Item(ByVal vntIndexKey As Object) As IATVItem Implements IATVList.Item
        Get
            ' An Integer argument is read as a 1-based position and a String as a Collection key,
            ' so list(1) and list("W") can reach the same item.
            Return mItems(vntIndexKey)
        End Get
    End Property

    Public ReadOnly Property Items(ByVal vntIndexKey As Object) As IATVItem Implements IATVList.Items
        Get
            Return mItems(vntIndexKey)
        End Get
    End Property

    Public ReadOnly Property Count() As Integer Implements IATVList.Count
        Get
            Return mItems.Count
        End Get
    End Property

    Public Function GetListIndex(ByVal Dat As String) As Integer Implements IATVList.GetListIndex
        ' Scans positions 1 to Count and returns the first item whose text matches. 0 means no
        ' match, because no position is 0.
        For i = 1 To mItems.Count
            If Item(i).Item = Dat Then Return i
        Next
        Return 0
    End Function

    Public Function GetIndexFromItem(ByVal ReqItem As String) As Integer Implements IATVList.GetIndexFromItem
        Return GetListIndex(ReqItem)
    End Function

    ''' <summary>
    ''' Removing an entry shifts every later entry down one position.
    ''' </summary>
    Public Sub Remove(ByRef vntIndexKey As Object) Implements IATVList.Remove
        mItems.Remove(vntIndexKey)
    End Sub

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return mItems.GetEnumerator()
    End Function
End Class

Module Program
    Sub Main()
        Dim list As IATVList = New ItemList
        ' "W" and "S" are Collection keys, while 10 and 20 are the items' Integer Keys.
        list.Add("Water", 10, "W")
        list.Add("Steam", 20, "S")
        Console.WriteLine("Added 2 items, Count = " & list.Count)
        ' Looks up by key through the default property and prints "Steam (20)".
        Console.WriteLine("list(""S"") = " & list("S").Item & " (" & list("S").Key & ")")
        Console.WriteLine("list(1) = " & list(1).Item & " (" & list(1).Key & ")")
        For Each entry As IATVItem In list
            Console.WriteLine("For Each: " & entry.Key & " " & entry.Item)
        Next
        ' After this, Steam moves to position 1 and Count drops to 1, so the next line prints
        ' Steam for list(1).
        list.Remove("W")
        Console.WriteLine("Removed ""W"", Count = " & list.Count & ", list(1) = " & list(1).Item)
    End Sub
End Module
