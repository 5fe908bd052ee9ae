' Stand-in for the PresentationControls CheckBoxComboBox control (outside code that no registry
' here serves): a drop-down list whose items carry check boxes.
Namespace PresentationControls

    ''' <summary>How the check boxes in the drop-down look.</summary>
    Public Class CheckBoxProperties
        Public Property AutoSize As Boolean
        Public Property AutoEllipsis As Boolean
        Public Property ForeColor As Color = SystemColors.ControlText
    End Class

    Public Class CheckBoxComboBoxItem
        Private checkedValue As Boolean
        Friend Owner As CheckBoxComboBox
        Public Property Checked As Boolean
            Get
                Return checkedValue
            End Get
            Set(value As Boolean)
                checkedValue = value
                Owner?.Invalidate()
            End Set
        End Property
        Public Property Tag As Object
    End Class

    ''' <summary>
    ''' A ComboBox whose drop-down is a list of check boxes, one per item of Items, that the user
    ''' ticks; the closed box shows the ticked items' texts, separated by commas.
    ''' </summary>
    Public Class CheckBoxComboBox
        Inherits ComboBox

        Private Const WM_LBUTTONDOWN As Integer = &H201
        Private Const WM_LBUTTONDBLCLK As Integer = &H203
        Private checkBoxPropertiesValue As New CheckBoxProperties
        Private ReadOnly itemList As New List(Of CheckBoxComboBoxItem)
        Private popup As ToolStripDropDown

        Public Sub New()
            DrawMode = DrawMode.OwnerDrawFixed
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub

        Public Property CheckBoxProperties As CheckBoxProperties
            Get
                Return checkBoxPropertiesValue
            End Get
            Set(value As CheckBoxProperties)
                checkBoxPropertiesValue = If(value, New CheckBoxProperties)
            End Set
        End Property

        Public Property DisplayMemberSingleItem As String = ""

        ''' <summary>One entry per item of Items, in the same order.</summary>
        Public ReadOnly Property CheckBoxItems As List(Of CheckBoxComboBoxItem)
            Get
                While itemList.Count < Items.Count
                    itemList.Add(New CheckBoxComboBoxItem With {.Owner = Me})
                End While
                While itemList.Count > Items.Count
                    itemList.RemoveAt(itemList.Count - 1)
                End While
                Return itemList
            End Get
        End Property

        Public Sub ClearSelection()
            For Each item As CheckBoxComboBoxItem In CheckBoxItems
                item.Checked = False
            Next
        End Sub

        ''' <summary>The ticked items' texts, separated by commas.</summary>
        Private Function CheckedText() As String
            Dim texts As New List(Of String)
            For i As Integer = 0 To CheckBoxItems.Count - 1
                If CheckBoxItems(i).Checked Then texts.Add(GetItemText(Items(i)))
            Next
            Return String.Join(", ", texts)
        End Function

        ''' <summary>A click opens the check list instead of the plain list.</summary>
        Protected Overrides Sub WndProc(ByRef m As Message)
            If m.Msg = WM_LBUTTONDOWN OrElse m.Msg = WM_LBUTTONDBLCLK Then
                Focus()
                ShowCheckList()
                Return
            End If
            MyBase.WndProc(m)
        End Sub

        ''' <summary>Code that drops the box down (DroppedDown = True) gets the check list too.</summary>
        Protected Overrides Sub OnDropDown(e As EventArgs)
            MyBase.OnDropDown(e)
            If Not IsHandleCreated Then Return
            BeginInvoke(New MethodInvoker(Sub()
                                              DroppedDown = False
                                              ShowCheckList()
                                          End Sub))
        End Sub

        ''' <summary>F4, Alt+Down, Down, Up and Space open the check list.</summary>
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.F4 OrElse e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Space Then
                e.Handled = True
                e.SuppressKeyPress = True
                ShowCheckList()
                Return
            End If
            MyBase.OnKeyDown(e)
        End Sub

        ''' <summary>The closed box (and any item drawn) shows the ticked items' texts.</summary>
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            Dim text As String = CheckedText()
            If (e.State And DrawItemState.ComboBoxEdit) = 0 AndAlso e.Index >= 0 AndAlso e.Index < Items.Count Then text = GetItemText(Items(e.Index))
            Dim color As Color = If(Enabled, e.ForeColor, SystemColors.GrayText)
            TextRenderer.DrawText(e.Graphics, text, Font, e.Bounds, color,
                                  TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
        End Sub

        ''' <summary>Drops down one check box per item under the box; ticking one ticks its CheckBoxItems entry.</summary>
        Private Sub ShowCheckList()
            If Not Enabled OrElse Items.Count = 0 OrElse (popup IsNot Nothing AndAlso popup.Visible) Then Return
            If popup IsNot Nothing Then popup.Dispose()
            Dim list As New Panel With {.BackColor = SystemColors.Window, .AutoScroll = True}
            Dim y As Integer = 2
            For i As Integer = 0 To Items.Count - 1
                Dim item As CheckBoxComboBoxItem = CheckBoxItems(i)
                Dim box As New CheckBox With {
                    .Text = GetItemText(Items(i)),
                    .Checked = item.Checked,
                    .AutoSize = CheckBoxProperties.AutoSize,
                    .AutoEllipsis = CheckBoxProperties.AutoEllipsis,
                    .ForeColor = CheckBoxProperties.ForeColor,
                    .Font = Font,
                    .Location = New Point(4, y)
                }
                If Not box.AutoSize Then box.Size = New Size(Width - 12, Font.Height + 8)
                AddHandler box.CheckedChanged, Sub(sender, e) item.Checked = box.Checked
                list.Controls.Add(box)
                y += box.Height + 2
            Next
            list.Size = New Size(Width, Math.Min(y + 2, Math.Max(ItemHeight, 1) * MaxDropDownItems + 8))
            Dim host As New ToolStripControlHost(list) With {.AutoSize = False, .Size = list.Size, .Margin = Padding.Empty, .Padding = Padding.Empty}
            popup = New ToolStripDropDown With {.Padding = Padding.Empty, .AutoSize = True}
            popup.Items.Add(host)
            AddHandler popup.Closed, Sub(sender, e) Invalidate()
            popup.Show(Me, New Point(0, Height))
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso popup IsNot Nothing Then popup.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
