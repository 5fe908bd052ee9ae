Imports System.Runtime.CompilerServices

''' <summary>Finding and selecting list view items by text.</summary>
Public Class SetListView

    ' The items marked by the last search of each list view.
    Private Shared ReadOnly matchedItems As New ConditionalWeakTable(Of ListView, List(Of ListViewItem))

    ''' <summary>
    ''' Counts the items whose text in any of the given columns (0 is the item's own text) contains
    ''' text, ignoring case, and marks them for SelectMatchedListViewItems. An empty text matches
    ''' nothing.
    ''' </summary>
    Public Shared Function GetMatchedListViewItemCount(listView As ListView, text As String, columns As Byte()) As Integer
        Dim matched As New List(Of ListViewItem)
        If text <> "" Then
            For Each item As ListViewItem In listView.Items
                For Each column As Byte In columns
                    If column < item.SubItems.Count AndAlso item.SubItems(column).Text.IndexOf(text, StringComparison.CurrentCultureIgnoreCase) >= 0 Then
                        matched.Add(item)
                        Exit For
                    End If
                Next
            Next
        End If
        matchedItems.Remove(listView)
        matchedItems.Add(listView, matched)
        Return matched.Count
    End Function

    ''' <summary>Selects (or, with [select] False, clears) the items marked by the last search; byChecking sets their check boxes instead.</summary>
    Public Shared Sub SelectMatchedListViewItems(listView As ListView, [select] As Boolean, byChecking As Boolean)
        Dim matched As List(Of ListViewItem) = Nothing
        If Not matchedItems.TryGetValue(listView, matched) Then Exit Sub
        For Each item As ListViewItem In matched
            If item.ListView IsNot listView Then Continue For
            If byChecking Then
                item.Checked = [select]
            Else
                item.Selected = [select]
            End If
        Next
    End Sub

End Class
