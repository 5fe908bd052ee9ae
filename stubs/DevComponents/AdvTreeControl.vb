' Stand-in for DevComponents AdvTree (part of the commercial DotNetBar suite that no registry here
' serves): the grid control with column headers, one row per node, check boxes, images and
' controls or switches hosted in cells.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports DevComponents.DotNetBar

Namespace DevComponents.AdvTree

    ''' <summary>
    ''' Draws the column headers, then one row per visible node: the check box, image and text of
    ''' Cells(0), then the other cells under the other columns. A click selects a row (raising
    ''' SelectedIndexChanged), ticks its check box or toggles a hosted switch; hosted controls are
    ''' children placed in their cells. Rows past the bottom scroll, a whole row at a time.
    ''' </summary>
    Public Class AdvTree
        Inherits Control
        Implements ISupportInitialize
        Private Const CheckSize As Integer = 13
        Private ReadOnly scroll As New VScrollBar With {.Visible = False}
        Private selected As Node
        Private firstRow As Integer
        Private arranging As Boolean

        Public Sub New()
            Nodes = New NodeCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = SystemColors.Window
            AddHandler scroll.ValueChanged, Sub(sender, e)
                                                firstRow = scroll.Value
                                                Arrange()
                                            End Sub
            Controls.Add(scroll)
        End Sub

        Public ReadOnly Property Columns As New List(Of ColumnHeader)
        Public ReadOnly Property Nodes As NodeCollection
        Public ReadOnly Property Styles As New List(Of ElementStyle)
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        ''' <summary>
        ''' Only stored: a double click here selects the row and does nothing more, while
        ''' DotNetBar's AdvTree expands or collapses a node on double click when this is true.
        ''' </summary>
        Public Property DoubleClickTogglesNode As Boolean
        ''' <summary>
        ''' Only stored: rows cannot be dragged in this stub, while AdvTree lets the user drag nodes
        ''' to move them when this is true.
        ''' </summary>
        Public Property DragDropEnabled As Boolean
        Public Property DragDropNodeCopyEnabled As Boolean
        Public Property ExpandWidth As Integer
        ''' <summary>
        ''' Only stored: no lines are drawn between the columns or rows here, unlike AdvTree, which
        ''' draws grid lines between the cells when this is true and columns are defined.
        ''' </summary>
        Public Property GridColumnLines As Boolean
        ''' <summary>Only stored.</summary>
        Public Property LicenseKey As String = ""
        ''' <summary>The rows' look; its TextColor colours rows that have no Style of their own.</summary>
        Public Property NodeStyle As ElementStyle
        ''' <summary>
        ''' Only stored, like ExpandWidth: no connector lines or expand buttons are drawn here,
        ''' while AdvTree draws both for nodes that have children.
        ''' </summary>
        Public Property NodesConnector As NodeConnector
        Public Property PathSeparator As String = "\"
        ''' <summary>Extra height added to every row.</summary>
        Public Property NodeSpacing As Integer
        Public Event SelectedIndexChanged(sender As Object, e As EventArgs)
        ''' <summary>Raised, with the node as sender, after a node's Checked changed (by a tick or by code).</summary>
        Public Event AfterCheck(sender As Object, e As EventArgs)

        Friend Sub OnAfterCheck(node As Node)
            Invalidate()
            RaiseEvent AfterCheck(node, EventArgs.Empty)
        End Sub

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

        ''' <summary>
        ''' This list holds at most the one SelectedNode in this stub, whereas AdvTree with
        ''' MultiSelect set can hold several selected nodes.
        ''' </summary>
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
            Arrange()
        End Sub

#Region "Geometry"
        ''' <summary>
        ''' Only the nodes directly in Nodes become rows in this stub, with no indent; AdvTree also
        ''' lays out the children of expanded nodes beneath their parent, indented.
        ''' </summary>
        Private Function VisibleNodes() As List(Of Node)
            Return Nodes.Where(Function(n) n.Visible).ToList()
        End Function

        Private Function HeaderHeight() As Integer
            If Columns.Count = 0 Then Return 0
            Return Columns.Max(Function(c) TextRenderer.MeasureText(If(c.Text, ""), Font, New Size(Math.Max(1, c.Width.Absolute - 8), 0), TextFormatFlags.WordBreak).Height) + 8
        End Function

        Private Function RowHeight(node As Node) As Integer
            Dim h As Integer = Font.Height + 6
            If node.Image IsNot Nothing Then h = Math.Max(h, node.Image.Height + 4)
            For Each cell As Cell In node.Cells
                If cell.Images.Image IsNot Nothing Then h = Math.Max(h, cell.Images.Image.Height + 4)
                If cell.HostedControl IsNot Nothing Then h = Math.Max(h, cell.HostedControl.Height + 4)
                Dim switch As SwitchButtonItem = TryCast(cell.HostedItem, SwitchButtonItem)
                If switch IsNot Nothing Then h = Math.Max(h, switch.ButtonHeight + 4)
            Next
            Return Math.Max(h, node.Height) + NodeSpacing
        End Function

        ''' <summary>The width left for the rows, without the border and the scroll bar.</summary>
        Private Function ContentWidth() As Integer
            Return ClientSize.Width - 2 - If(scroll.Visible, scroll.Width, 0)
        End Function

        ''' <summary>Left edge and width of each column (one column over the whole width when there are none).</summary>
        Private Function ColumnBounds() As List(Of Rectangle)
            Dim result As New List(Of Rectangle)
            If Columns.Count = 0 Then
                result.Add(New Rectangle(1, 0, ContentWidth(), 0))
                Return result
            End If
            Dim x As Integer = 1
            For Each column As ColumnHeader In Columns
                result.Add(New Rectangle(x, 0, column.Width.Absolute, 0))
                x += column.Width.Absolute
            Next
            Return result
        End Function

        ''' <summary>The shown rows from the first scrolled-to one, with their bounds (rows below the bottom are left out).</summary>
        Private Function RowBounds() As List(Of KeyValuePair(Of Node, Rectangle))
            Dim result As New List(Of KeyValuePair(Of Node, Rectangle))
            Dim rows As List(Of Node) = VisibleNodes()
            Dim y As Integer = 1 + HeaderHeight()
            For index As Integer = firstRow To rows.Count - 1
                If y >= ClientSize.Height - 1 Then Exit For
                Dim h As Integer = RowHeight(rows(index))
                result.Add(New KeyValuePair(Of Node, Rectangle)(rows(index), New Rectangle(1, y, ContentWidth(), h)))
                y += h
            Next
            Return result
        End Function

        Private Shared Function CellBounds(column As Rectangle, row As Rectangle) As Rectangle
            Return New Rectangle(column.X, row.Y, column.Width, row.Height)
        End Function

        Private Shared Function CheckBoxBounds(cell As Rectangle) As Rectangle
            Return New Rectangle(cell.X + 4, cell.Y + (cell.Height - CheckSize) \ 2, CheckSize, CheckSize)
        End Function

        ''' <summary>What is left of a cell after its check box and image, where its text, control or switch goes.</summary>
        Private Shared Function ContentBounds(node As Node, index As Integer, cell As Rectangle) As Rectangle
            Dim x As Integer = cell.X + 3
            If index = 0 AndAlso node.CheckBoxVisible Then x = CheckBoxBounds(cell).Right + 4
            Dim image As Image = If(index = 0, node.Image, node.Cells(index).Images.Image)
            If image IsNot Nothing Then x += image.Width + 4
            Return New Rectangle(x, cell.Y, Math.Max(0, cell.Right - x - 2), cell.Height)
        End Function
#End Region

        ''' <summary>Sets the scroll bar to the rows and places the hosted controls in their cells.</summary>
        Friend Sub Arrange()
            If arranging Then Return
            arranging = True
            Try
                Dim rows As List(Of Node) = VisibleNodes()
                Dim view As Integer = ClientSize.Height - 2 - HeaderHeight()
                Dim fit As Integer = 0, used As Integer = 0
                For i As Integer = rows.Count - 1 To 0 Step -1
                    used += RowHeight(rows(i))
                    If used > view Then Exit For
                    fit += 1
                Next
                Dim lastFirst As Integer = rows.Count - fit
                firstRow = Math.Max(0, Math.Min(firstRow, lastFirst))
                If lastFirst > 0 Then
                    scroll.SetBounds(ClientSize.Width - 1 - SystemInformation.VerticalScrollBarWidth, 1 + HeaderHeight(), SystemInformation.VerticalScrollBarWidth, Math.Max(0, view))
                    scroll.LargeChange = Math.Max(1, fit)
                    scroll.Maximum = lastFirst + scroll.LargeChange - 1
                    scroll.Value = firstRow
                    scroll.Visible = True
                Else
                    scroll.Visible = False
                End If

                Dim columns As List(Of Rectangle) = ColumnBounds()
                Dim placed As New Dictionary(Of Control, Rectangle)
                For Each row As KeyValuePair(Of Node, Rectangle) In RowBounds()
                    For index As Integer = 0 To Math.Min(row.Key.Cells.Count, columns.Count) - 1
                        Dim hosted As Control = row.Key.Cells(index).HostedControl
                        If hosted Is Nothing OrElse row.Value.Bottom > ClientSize.Height - 1 Then Continue For
                        Dim content As Rectangle = ContentBounds(row.Key, index, CellBounds(columns(index), row.Value))
                        placed(hosted) = New Rectangle(content.X, content.Y + (content.Height - hosted.Height) \ 2, If(hosted.AutoSize, hosted.Width, content.Width), hosted.Height)
                    Next
                Next
                Dim hostedControls As New HashSet(Of Control)
                For Each node As Node In Nodes
                    For Each cell As Cell In node.Cells
                        If cell.HostedControl Is Nothing Then Continue For
                        hostedControls.Add(cell.HostedControl)
                        If cell.HostedControl.Parent IsNot Me Then Controls.Add(cell.HostedControl)
                        If placed.ContainsKey(cell.HostedControl) Then cell.HostedControl.Bounds = placed(cell.HostedControl)
                        cell.HostedControl.Visible = placed.ContainsKey(cell.HostedControl)
                    Next
                Next
                For Each child As Control In Controls.Cast(Of Control)().ToList()
                    If child IsNot scroll AndAlso Not hostedControls.Contains(child) Then Controls.Remove(child)
                Next
            Finally
                arranging = False
            End Try
            Invalidate()
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Arrange()
        End Sub
        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            Arrange()
        End Sub
        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            Arrange()
        End Sub

#Region "Drawing"
        ''' <summary>The look of the selected row: the tree's style described or named as selected, if any.</summary>
        Private Function SelectedStyle() As ElementStyle
            Return Styles.FirstOrDefault(Function(s) s IsNot Nothing AndAlso
                (s.Description.IndexOf("selected", StringComparison.OrdinalIgnoreCase) >= 0 OrElse s.Name.IndexOf("selected", StringComparison.OrdinalIgnoreCase) >= 0) AndAlso
                Not s.BackColor.IsEmpty)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            Dim columns As List(Of Rectangle) = ColumnBounds()
            Dim headerHeight As Integer = Me.HeaderHeight()
            For index As Integer = 0 To Me.Columns.Count - 1
                Dim r As New Rectangle(columns(index).X, 1, columns(index).Width, headerHeight)
                g.FillRectangle(SystemBrushes.Control, r)
                g.DrawLine(SystemPens.ControlDark, r.Right - 1, r.Y, r.Right - 1, r.Bottom - 1)
                g.DrawLine(SystemPens.ControlDark, r.X, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
                TextRenderer.DrawText(g, Me.Columns(index).Text, Font, New Rectangle(r.X + 4, r.Y + 4, r.Width - 8, r.Height - 6), SystemColors.ControlText,
                                      TextFormatFlags.Left Or TextFormatFlags.Top Or TextFormatFlags.WordBreak)
            Next
            Dim selectedLook As ElementStyle = SelectedStyle()
            For Each row As KeyValuePair(Of Node, Rectangle) In RowBounds()
                Dim node As Node = row.Key
                Dim textColor As Color = ForeColor
                If NodeStyle IsNot Nothing AndAlso Not NodeStyle.TextColor.IsEmpty Then textColor = NodeStyle.TextColor
                If node.Style IsNot Nothing AndAlso Not node.Style.TextColor.IsEmpty Then textColor = node.Style.TextColor
                If node Is selected Then
                    Dim r As Rectangle = row.Value
                    If selectedLook IsNot Nothing Then
                        Using brush As New LinearGradientBrush(r, selectedLook.BackColor, If(selectedLook.BackColor2.IsEmpty, selectedLook.BackColor, selectedLook.BackColor2), selectedLook.BackColorGradientAngle)
                            g.FillRectangle(brush, r)
                        End Using
                        If Not selectedLook.BorderColor.IsEmpty Then
                            Using pen As New Pen(selectedLook.BorderColor)
                                g.DrawRectangle(pen, r.X, r.Y, r.Width - 1, r.Height - 1)
                            End Using
                        End If
                        If Not selectedLook.TextColor.IsEmpty AndAlso (node.Style Is Nothing OrElse node.Style.TextColor.IsEmpty) Then textColor = selectedLook.TextColor
                    Else
                        g.FillRectangle(SystemBrushes.Highlight, r)
                        textColor = SystemColors.HighlightText
                    End If
                End If
                For index As Integer = 0 To Math.Min(node.Cells.Count, columns.Count) - 1
                    PaintCell(g, node, index, CellBounds(columns(index), row.Value), textColor)
                Next
            Next
            ControlPaint.DrawBorder(g, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub

        Private Sub PaintCell(g As Graphics, node As Node, index As Integer, cell As Rectangle, textColor As Color)
            Dim content As Rectangle = ContentBounds(node, index, cell)
            g.SetClip(cell)
            If index = 0 AndAlso node.CheckBoxVisible Then
                ControlPaint.DrawCheckBox(g, CheckBoxBounds(cell), If(node.Checked, ButtonState.Checked, ButtonState.Normal))
            End If
            Dim image As Image = If(index = 0, node.Image, node.Cells(index).Images.Image)
            If image IsNot Nothing Then
                g.DrawImage(image, content.X - image.Width - 4, cell.Y + (cell.Height - image.Height) \ 2, image.Width, image.Height)
            End If
            Dim switch As SwitchButtonItem = TryCast(node.Cells(index).HostedItem, SwitchButtonItem)
            If switch IsNot Nothing Then
                switch.Host = Me
                switch.Draw(g, content, Font)
            ElseIf node.Cells(index).HostedControl Is Nothing Then
                TextRenderer.DrawText(g, node.Cells(index).Text, Font, content, textColor,
                                      TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
            End If
            g.ResetClip()
        End Sub
#End Region

#Region "Mouse and keys"
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            If e.Button <> MouseButtons.Left Then Return
            Dim columns As List(Of Rectangle) = ColumnBounds()
            For Each row As KeyValuePair(Of Node, Rectangle) In RowBounds()
                If Not row.Value.Contains(e.Location) Then Continue For
                Dim node As Node = row.Key
                SelectedNode = node
                For index As Integer = 0 To Math.Min(node.Cells.Count, columns.Count) - 1
                    Dim cell As Rectangle = CellBounds(columns(index), row.Value)
                    If Not cell.Contains(e.Location) Then Continue For
                    If index = 0 AndAlso node.CheckBoxVisible AndAlso Rectangle.Inflate(CheckBoxBounds(cell), 2, 2).Contains(e.Location) Then
                        node.Checked = Not node.Checked
                    End If
                    Dim switch As SwitchButtonItem = TryCast(node.Cells(index).HostedItem, SwitchButtonItem)
                    If switch IsNot Nothing AndAlso switch.GetBounds(ContentBounds(node, index, cell), Font).Contains(e.Location) Then
                        switch.Value = Not switch.Value
                    End If
                Next
                Return
            Next
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If Not scroll.Visible Then Return
            firstRow = Math.Max(0, firstRow - Math.Sign(e.Delta) * 3)
            Arrange()
        End Sub

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            If keyData = Keys.Up OrElse keyData = Keys.Down OrElse keyData = Keys.Space Then Return True
            Return MyBase.IsInputKey(keyData)
        End Function

        ''' <summary>Up and Down move the selection (scrolling it into view); Space ticks the selected row's check box.</summary>
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            Dim rows As List(Of Node) = VisibleNodes()
            If rows.Count = 0 Then Return
            Dim index As Integer = rows.IndexOf(selected)
            If e.KeyCode = Keys.Space AndAlso selected IsNot Nothing AndAlso selected.CheckBoxVisible Then
                selected.Checked = Not selected.Checked
                Return
            End If
            If e.KeyCode = Keys.Down Then index = Math.Min(rows.Count - 1, index + 1)
            If e.KeyCode = Keys.Up Then index = Math.Max(0, index - 1)
            If e.KeyCode <> Keys.Down AndAlso e.KeyCode <> Keys.Up Then Return
            SelectedNode = rows(index)
            If index < firstRow Then firstRow = index
            While firstRow < index AndAlso Not RowBounds().Any(Function(r) r.Key Is rows(index) AndAlso r.Value.Bottom <= ClientSize.Height - 1)
                firstRow += 1
            End While
            Arrange()
        End Sub
#End Region

    End Class

End Namespace
