' Stand-in for the DevComponents DotNetBar suite (a commercial control library that no registry
' here serves): the items, buttons, tips and panels that the project's forms use.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>A named look for tree rows and borders; the tree draws with its colours.</summary>
    Public Class ElementStyle
        Inherits Component
        Public Property Name As String = ""
        Public Property [Class] As String = ""
        Public Property Description As String = ""
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property BackColorGradientAngle As Integer
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopWidth As Integer
        Public Property CornerDiameter As Integer
        Public Property CornerType As eCornerType
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingTop As Integer
        Public Property TextColor As Color = Color.Empty
    End Class

    ''' <summary>A push button; it stays a Button so that AcceptButton and CancelButton take it.</summary>
    Public Class ButtonX
        Inherits Button
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
        Public Property Symbol As String = ""
        Public Property SymbolSet As eSymbolSet
        Public Property TextAlignment As eButtonTextAlignment
        Public Property TextColor As Color = Color.Empty
    End Class

    Public Class BaseItem
        Inherits Component
        Public Property Name As String = ""
        Public Overridable Property Text As String = ""
        Public Property Visible As Boolean = True
        Public ReadOnly Property SubItems As New SubItemsCollection
    End Class

    Public Class SubItemsCollection
        Inherits List(Of BaseItem)
    End Class

    Public Class ButtonItem
        Inherits BaseItem
        Public Property AutoExpandOnClick As Boolean
        Public Property BeginGroup As Boolean
        Public Property ButtonStyle As eButtonStyle
        Public Property Cursor As Cursor
        Public Property ForeColor As Color = Color.Empty
        Public Property HotFontUnderline As Boolean
        Public Property HotForeColor As Color = Color.Empty
        Public Property HotTrackingStyle As eHotTrackingStyle
        Public Property Image As Image
    End Class

    ''' <summary>An on/off switch hosted in a tree cell.</summary>
    Public Class SwitchButtonItem
        Inherits BaseItem
        Public Property OnText As String = "ON"
        Public Property OffText As String = "OFF"
        Public Property ButtonHeight As Integer = 20
        Public Property ItemAlignment As eItemAlignment
        Public Property Value As Boolean
    End Class

    Public Class BalloonTip
        Inherits Component
        Private ReadOnly captions As New Dictionary(Of Control, String)
        Private ReadOnly texts As New Dictionary(Of Control, String)
        Public Event BalloonDisplaying(sender As Object, e As EventArgs)
        Public Sub SetBalloonCaption(control As Control, caption As String)
            captions(control) = caption
        End Sub
        Public Sub SetBalloonText(control As Control, text As String)
            texts(control) = text
        End Sub
        Public Function GetBalloonCaption(control As Control) As String
            Return If(captions.ContainsKey(control), captions(control), Nothing)
        End Function
        Public Function GetBalloonText(control As Control) As String
            Return If(texts.ContainsKey(control), texts(control), Nothing)
        End Function
    End Class

    Public Class ToastNotification
        Public Shared Sub Show(parent As Control, message As String, image As Image, timeoutMilliseconds As Integer, position As eToastPosition)
        End Sub
    End Class

    Public Class ColorEx
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    Public Class ItemStyle
        Public Property Alignment As StringAlignment
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public Property Border As eBorderType
        Public Property GradientAngle As Integer
        Public Property Font As Font
    End Class

    ''' <summary>A panel under a title bar; clicking the title expands or collapses it.</summary>
    Public Class ExpandablePanel
        Inherits Panel
        Public Property CanvasColor As Color
        Public Property CollapseDirection As eCollapseDirection
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public Property ExpandOnTitleClick As Boolean
        Public Property Expanded As Boolean = True
        Public Property ExpandedBounds As Rectangle
        Public Property TitleHeight As Integer = 26
        Public Property TitleText As String = ""
        Public ReadOnly Property Style As New ItemStyle
        Public ReadOnly Property TitleStyle As New ItemStyle
    End Class

    Public Class SuperTabItem
        Inherits BaseItem
        Public Property AttachedControl As Control
        Public Property GlobalItem As Boolean
        Public Property Symbol As String = ""
        Public Property SymbolSet As eSymbolSet
    End Class

    Public Class SuperTabControlPanel
        Inherits Panel
        Public Property TabItem As SuperTabItem
    End Class

    Public Class SuperTabStripSelectedTabChangedEventArgs
        Inherits EventArgs
        Public Sub New(oldValue As BaseItem, newValue As BaseItem)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub
        Public ReadOnly Property OldValue As BaseItem
        Public ReadOnly Property NewValue As BaseItem
    End Class

    Public Class SuperTabControlBox
        Inherits BaseItem
        Public ReadOnly Property CloseBox As New BaseItem
        Public ReadOnly Property MenuBox As New BaseItem
    End Class

    ''' <summary>Tabs in a strip over their panels; clicking a tab shows its panel.</summary>
    Public Class SuperTabControl
        Inherits Control
        Implements ISupportInitialize
        Public ReadOnly Property ControlBox As New SuperTabControlBox
        Public ReadOnly Property Tabs As New SubItemsCollection
        Public Property ReorderTabsEnabled As Boolean
        Public Property TabHorizontalSpacing As Integer
        Public Property TabLayoutType As eSuperTabLayoutType
        Public Property TabStyle As eSuperTabStyle
        Public Event SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs)
        Private selectedIndex As Integer = -1
        Public Property SelectedTabIndex As Integer
            Get
                Return selectedIndex
            End Get
            Set(value As Integer)
                If value = selectedIndex Then Return
                Dim oldTab As BaseItem = SelectedTab
                selectedIndex = value
                RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs(oldTab, SelectedTab))
            End Set
        End Property
        Public Property SelectedTab As SuperTabItem
            Get
                If selectedIndex < 0 OrElse selectedIndex >= Tabs.Count Then Return Nothing
                Return TryCast(Tabs(selectedIndex), SuperTabItem)
            End Get
            Set(value As SuperTabItem)
                SelectedTabIndex = Tabs.IndexOf(value)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class ComboBoxEx
        Inherits ComboBox
    End Class

End Namespace
