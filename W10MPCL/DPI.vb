Imports DevComponents.AdvTree

''' <summary>Scales sizes laid out at 96 DPI to the screen's DPI.</summary>
Public Module DPI

    ''' <summary>Screen DPI / 96: 1 at 96 DPI, 1.5 at 144 DPI.</summary>
    Public Function GetDPIScale() As Single
        ' Graphics from a zero window handle reads the screen's DPI, and Using releases it after
        ' the ratio is taken.
        Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
            Return g.DpiX / 96
        End Using
    End Function

    Public Sub SetListViewColumnWidth(listView As ListView)
        Dim scale As Single = GetDPIScale()
        For Each column As System.Windows.Forms.ColumnHeader In listView.Columns
            ' Widths scale in place from their current value, so each list should pass through
            ' once; at 144 DPI a 100-pixel column becomes 150, and a second call would make it
            ' 225.
            column.Width = CInt(column.Width * scale)
        Next
    End Sub

    Public Sub SetAdvTreeColumnWidth(tree As AdvTree)
        Dim scale As Single = GetDPIScale()
        For Each column As DevComponents.AdvTree.ColumnHeader In tree.Columns
            column.Width.Absolute = CInt(column.Width.Absolute * scale)
        Next
    End Sub

    Public Sub SetAdvTreeNodeSpacing(tree As AdvTree)
        tree.NodeSpacing = CInt(tree.NodeSpacing * GetDPIScale())
    End Sub

    Public Sub SetAdvTreeNodeHeight(node As Node)
        ' Called once per newly built node, after its cells are added.
        node.Height = CInt(node.Height * GetDPIScale())
    End Sub

End Module
