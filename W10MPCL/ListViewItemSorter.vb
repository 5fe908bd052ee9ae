''' <summary>Orders list view items by the text of one column.</summary>
Public Class ListViewItemSorter
    Implements IComparer

    Private ReadOnly column As Integer
    Private ReadOnly order As SortOrder

    Public Sub New(column As Integer, order As SortOrder)
        Me.column = column
        Me.order = order
    End Sub

    Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
        Dim result As Integer = String.Compare(ColumnText(x), ColumnText(y), StringComparison.CurrentCultureIgnoreCase)
        Return If(order = SortOrder.Descending, -result, result)
    End Function

    Private Function ColumnText(item As ListViewItem) As String
        Return If(column < item.SubItems.Count, item.SubItems(column).Text, "")
    End Function

    ''' <summary>Sorts by the clicked column: ascending on the first click, then each click on the same column reverses the order.</summary>
    Public Shared Sub SortByColumnClickEventArgs(listView As ListView, e As ColumnClickEventArgs)
        Dim current As ListViewItemSorter = TryCast(listView.ListViewItemSorter, ListViewItemSorter)
        Dim order As SortOrder = SortOrder.Ascending
        If current IsNot Nothing AndAlso current.column = e.Column AndAlso current.order = SortOrder.Ascending Then order = SortOrder.Descending
        ' Setting the sorter sorts the items.
        listView.ListViewItemSorter = New ListViewItemSorter(e.Column, order)
    End Sub

End Class
