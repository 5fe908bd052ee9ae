' Stand-in for the DevComponents DotNetBar suite (a commercial control library that no registry
' here serves): the tab control whose tabs show their attached panels.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    Public Class SuperTabItem
        Inherits BaseItem
        ''' <summary>The panel shown while this tab is selected.</summary>
        Public Property AttachedControl As Control
        Public Property GlobalItem As Boolean
        ''' <summary>A glyph of an icon font that is not here: nothing is drawn for it.</summary>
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

    ''' <summary>
    ''' A strip of tabs over their panels. The panels are children docked Fill; the strip is kept
    ''' out of DisplayRectangle so they sit under it. Clicking a tab shows its panel and hides the
    ''' others. MultiLine wraps the tabs into rows; SingleLine narrows them to fit.
    ''' </summary>
    Public Class SuperTabControl
        Inherits Control
        Implements ISupportInitialize
        Private selectedIndex As Integer = -1
        Private laidStripHeight As Integer

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        ''' <summary>
        ''' CloseBox and MenuBox are bare items that this stub never draws or handles, whereas
        ''' DotNetBar's control shows close and menu buttons on the strip.
        ''' </summary>
        Public ReadOnly Property ControlBox As New SuperTabControlBox
        Public ReadOnly Property Tabs As New SubItemsCollection
        ''' <summary>
        ''' Stored only: tabs can't be dragged into a new order here, unlike DotNetBar, where this
        ''' setting lets the user reorder tabs by dragging.
        ''' </summary>
        Public Property ReorderTabsEnabled As Boolean
        Public Property TabHorizontalSpacing As Integer
        Public Property TabLayoutType As eSuperTabLayoutType
        Public Property TabStyle As eSuperTabStyle
        Public Event SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs)

        Public Property SelectedTabIndex As Integer
            Get
                Return selectedIndex
            End Get
            Set(value As Integer)
                Dim oldTab As SuperTabItem = SelectedTab
                selectedIndex = value
                ShowSelectedPanel()
                Invalidate()
                If SelectedTab IsNot oldTab Then
                    RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs(oldTab, SelectedTab))
                End If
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

        ''' <summary>The designer sets SelectedTabIndex before it adds the tabs, so the panels are sorted out here.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowSelectedPanel()
            PerformLayout()
        End Sub

        Private Sub ShowSelectedPanel()
            Dim selected As SuperTabItem = SelectedTab
            For Each item As BaseItem In Tabs
                Dim panel As Control = TryCast(item, SuperTabItem)?.AttachedControl
                If panel Is Nothing Then Continue For
                panel.Visible = item Is selected
                If item Is selected Then panel.BringToFront()
            Next
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ShowSelectedPanel()
        End Sub

        Private Function TabHeight() As Integer
            Return Font.Height + 10
        End Function

        ''' <summary>Where each tab of Tabs is drawn (empty for a hidden tab).</summary>
        Private Function TabBounds() As List(Of Rectangle)
            Dim result As New List(Of Rectangle)
            Dim h As Integer = TabHeight()
            Dim widths As New List(Of Integer)
            For Each item As BaseItem In Tabs
                widths.Add(If(item.Visible, TextRenderer.MeasureText(item.Text, Font).Width + 20, 0))
            Next
            Dim available As Integer = Math.Max(1, ClientSize.Width - 4)
            Dim total As Integer = widths.Sum() + TabHorizontalSpacing * Math.Max(0, widths.Count - 1)
            Dim shrink As Double = If(TabLayoutType = eSuperTabLayoutType.SingleLine AndAlso total > available, available / total, 1.0)
            Dim x As Integer = 2, y As Integer = 2
            For Each width As Integer In widths
                If width = 0 Then
                    result.Add(Rectangle.Empty)
                    Continue For
                End If
                Dim w As Integer = CInt(Math.Floor(width * shrink))
                If TabLayoutType = eSuperTabLayoutType.MultiLine AndAlso x > 2 AndAlso x + w > available + 2 Then
                    x = 2
                    y += h
                End If
                result.Add(New Rectangle(x, y, w, h))
                x += w + TabHorizontalSpacing
            Next
            Return result
        End Function

        Private Function StripHeight() As Integer
            Dim bottom As Integer = TabHeight() + 2
            For Each r As Rectangle In TabBounds()
                bottom = Math.Max(bottom, r.Bottom)
            Next
            Return bottom + 1
        End Function

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim strip As Integer = StripHeight()
                Return New Rectangle(0, strip, ClientSize.Width, Math.Max(0, ClientSize.Height - strip))
            End Get
        End Property

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            laidStripHeight = StripHeight()
            MyBase.OnLayout(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim bounds As List(Of Rectangle) = TabBounds()
            For i As Integer = 0 To bounds.Count - 1
                If bounds(i).Contains(e.Location) Then SelectedTabIndex = i
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            ' A tab text changed since the last layout (e.g. translated) may change the rows.
            If StripHeight() <> laidStripHeight Then PerformLayout()
            ' Only this style changes the drawing here (a blue strip, white text on unselected
            ' tabs); every other TabStyle value gets the plain system-colour strip, while
            ' DotNetBar draws each style its own way.
            Dim dark As Boolean = TabStyle = eSuperTabStyle.Office2010BackstageBlue
            Dim stripColor As Color = If(dark, Color.FromArgb(43, 87, 154), SystemColors.Control)
            Dim strip As New Rectangle(0, 0, ClientSize.Width, StripHeight())
            Using back As New SolidBrush(stripColor)
                e.Graphics.FillRectangle(back, strip)
            End Using
            Dim bounds As List(Of Rectangle) = TabBounds()
            For i As Integer = 0 To bounds.Count - 1
                If bounds(i).IsEmpty Then Continue For
                Dim selected As Boolean = i = selectedIndex
                Dim textColor As Color = If(dark AndAlso Not selected, Color.White, SystemColors.ControlText)
                If selected Then
                    Dim panel As Control = TryCast(Tabs(i), SuperTabItem)?.AttachedControl
                    Using back As New SolidBrush(If(panel IsNot Nothing, panel.BackColor, SystemColors.Window))
                        e.Graphics.FillRectangle(back, bounds(i))
                    End Using
                    e.Graphics.DrawRectangle(SystemPens.ControlDark, bounds(i).X, bounds(i).Y, bounds(i).Width - 1, bounds(i).Height)
                End If
                TextRenderer.DrawText(e.Graphics, Tabs(i).Text, Font, bounds(i), textColor,
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
            Next
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, strip.Bottom - 1, strip.Width, strip.Bottom - 1)
        End Sub
    End Class

End Namespace
