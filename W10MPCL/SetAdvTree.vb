Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar

''' <summary>Helpers for AdvTree rows.</summary>
Public Class SetAdvTree

    Public Shared Function GetVisibleSelectedNodeCount(selectedNodes As IEnumerable(Of Node)) As Integer
        Return selectedNodes.Count(Function(node) node.Visible)
    End Function

    ''' <summary>Draws the row in the critical style: red text.</summary>
    Public Shared Sub SetNodeAsCriticalElementStyle(node As Node)
        node.Style = New ElementStyle With {.Name = "Critical", .TextColor = Color.Red}
    End Sub

End Class
