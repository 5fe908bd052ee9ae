' Stand-in for DevComponents AdvTree (part of the commercial DotNetBar suite that no registry here
' serves): the rows, cells and columns of the grid; the grid control itself is in AdvTreeControl.vb.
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
        Private textValue As String = ""
        Private hostedControlValue As Control
        Private hostedItemValue As BaseItem

        Public Sub New()
        End Sub
        Public Sub New(text As String)
            Me.Text = text
        End Sub
        Public Property Text As String
            Get
                Return textValue
            End Get
            Set(value As String)
                textValue = value
                Parent?.Tree?.Invalidate()
            End Set
        End Property
        ''' <summary>A control shown and usable inside the cell (a child of the tree).</summary>
        Public Property HostedControl As Control
            Get
                Return hostedControlValue
            End Get
            Set(value As Control)
                hostedControlValue = value
                Parent?.Tree?.Arrange()
            End Set
        End Property
        ''' <summary>An item drawn inside the cell; a SwitchButtonItem toggles when clicked.</summary>
        Public Property HostedItem As BaseItem
            Get
                Return hostedItemValue
            End Get
            Set(value As BaseItem)
                hostedItemValue = value
                Parent?.Tree?.Arrange()
            End Set
        End Property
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
            owner.Tree?.Arrange()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            owner.Tree?.Arrange()
        End Sub
    End Class

    ''' <summary>A row: Cells(0) is its own text, shown with Image (and a check box when CheckBoxVisible); added cells follow.</summary>
    Public Class Node
        Private checkedValue As Boolean
        Private checkBoxVisibleValue As Boolean
        Private visibleValue As Boolean = True
        Private imageValue As Image
        Private styleValue As ElementStyle
        Private heightValue As Integer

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
            Get
                Return imageValue
            End Get
            Set(value As Image)
                imageValue = value
                Tree?.Arrange()
            End Set
        End Property
        Public Property Checked As Boolean
            Get
                Return checkedValue
            End Get
            Set(value As Boolean)
                If value = checkedValue Then Return
                checkedValue = value
                Tree?.OnAfterCheck(Me)
            End Set
        End Property
        Public Property CheckBoxVisible As Boolean
            Get
                Return checkBoxVisibleValue
            End Get
            Set(value As Boolean)
                checkBoxVisibleValue = value
                Tree?.Arrange()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return visibleValue
            End Get
            Set(value As Boolean)
                visibleValue = value
                Tree?.Arrange()
            End Set
        End Property
        ''' <summary>The row's own look; its TextColor colours the row's text.</summary>
        Public Property Style As ElementStyle
            Get
                Return styleValue
            End Get
            Set(value As ElementStyle)
                styleValue = value
                Tree?.Invalidate()
            End Set
        End Property
        ''' <summary>The row's least height (0: as high as its content needs).</summary>
        Public Property Height As Integer
            Get
                Return heightValue
            End Get
            Set(value As Integer)
                heightValue = value
                Tree?.Arrange()
            End Set
        End Property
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
            owner.Arrange()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Dim node As Node = Me(index)
            MyBase.RemoveItem(index)
            node.Tree = Nothing
            If owner.SelectedNode Is node Then owner.SelectedNode = Nothing
            owner.Arrange()
        End Sub
        Protected Overrides Sub ClearItems()
            For Each node As Node In Me
                node.Tree = Nothing
            Next
            MyBase.ClearItems()
            owner.SelectedNode = Nothing
            owner.Arrange()
        End Sub
    End Class

End Namespace
