' Stand-in for DevComponents AdvTree (part of the commercial DotNetBar suite that no registry here
' serves): a grid of rows with column headers, images, check boxes and controls hosted in cells.
Imports System.ComponentModel
Imports DevComponents.DotNetBar

Namespace DevComponents.AdvTree

    Public Class ColumnWidth
        Public Property Absolute As Integer = 100
    End Class

    Public Class ColumnHeader
        Inherits Component
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public ReadOnly Property Width As New ColumnWidth
    End Class

    Public Class NodeConnector
        Inherits Component
        Public Property LineColor As Color
    End Class

    Public Class CellImages
        Public Property Image As Image
    End Class

    Public Class Cell
        Public Sub New()
        End Sub
        Public Sub New(text As String)
            Me.Text = text
        End Sub
        Public Property Text As String = ""
        Public Property HostedControl As Control
        Public Property HostedItem As BaseItem
        Public ReadOnly Property Images As New CellImages
        Public Property Parent As Node
    End Class

    Public Class CellCollection
        Inherits System.Collections.ObjectModel.Collection(Of Cell)
        Private ReadOnly owner As Node
        Public Sub New(owner As Node)
            Me.owner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Cell)
            item.Parent = owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class Node
        Public Sub New()
            Cells = New CellCollection(Me)
            Cells.Add(New Cell())
        End Sub
        Public Sub New(text As String)
            Me.New()
            Me.Text = text
        End Sub
        Public ReadOnly Property Cells As CellCollection
        Public Property Text As String
            Get
                Return Cells(0).Text
            End Get
            Set(value As String)
                Cells(0).Text = value
            End Set
        End Property
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property Image As Image
        Private checkedValue As Boolean
        Public Property Checked As Boolean
            Get
                Return checkedValue
            End Get
            Set(value As Boolean)
                If value = checkedValue Then Return
                checkedValue = value
                If Tree IsNot Nothing Then Tree.OnAfterCheck(Me)
            End Set
        End Property
        Public Property CheckBoxVisible As Boolean
        Public Property Visible As Boolean = True
        Public Property Style As ElementStyle
        Public Property Height As Integer
        Public Property Tree As AdvTree
        Public Sub Remove()
            If Tree IsNot Nothing Then Tree.Nodes.Remove(Me)
        End Sub
    End Class

    Public Class NodeCollection
        Inherits System.Collections.ObjectModel.Collection(Of Node)
        Private ReadOnly owner As AdvTree
        Public Sub New(owner As AdvTree)
            Me.owner = owner
        End Sub
        Public Shadows Function Add(node As Node) As Integer
            MyBase.Add(node)
            Return Count - 1
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As Node)
            item.Tree = owner
            MyBase.InsertItem(index, item)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Dim node As Node = Me(index)
            MyBase.RemoveItem(index)
            node.Tree = Nothing
            If owner.SelectedNode Is node Then owner.SelectedNode = Nothing
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            owner.SelectedNode = Nothing
        End Sub
    End Class

    Public Class AdvTree
        Inherits Control
        Implements ISupportInitialize
        Public Sub New()
            Nodes = New NodeCollection(Me)
        End Sub
        Public ReadOnly Property Columns As New List(Of ColumnHeader)
        Public ReadOnly Property Nodes As NodeCollection
        Public ReadOnly Property Styles As New List(Of ElementStyle)
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property DoubleClickTogglesNode As Boolean
        Public Property DragDropEnabled As Boolean
        Public Property DragDropNodeCopyEnabled As Boolean
        Public Property ExpandWidth As Integer
        Public Property GridColumnLines As Boolean
        Public Property LicenseKey As String = ""
        Public Property NodeStyle As ElementStyle
        Public Property NodesConnector As NodeConnector
        Public Property PathSeparator As String = "\"
        Public Property NodeSpacing As Integer
        Public Event SelectedIndexChanged(sender As Object, e As EventArgs)
        ' Raised after a node's Checked changed.
        Public Event AfterCheck(sender As Object, e As EventArgs)
        Friend Sub OnAfterCheck(node As Node)
            RaiseEvent AfterCheck(node, EventArgs.Empty)
        End Sub
        Private selected As Node
        Public Property SelectedNode As Node
            Get
                Return selected
            End Get
            Set(value As Node)
                If value Is selected Then Return
                selected = value
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
                Invalidate()
            End Set
        End Property
        Public ReadOnly Property SelectedNodes As List(Of Node)
            Get
                Dim list As New List(Of Node)
                If selected IsNot Nothing Then list.Add(selected)
                Return list
            End Get
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
