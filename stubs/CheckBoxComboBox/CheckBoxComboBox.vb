' Stand-in for the PresentationControls CheckBoxComboBox control (outside code that no registry
' here serves): a drop-down list whose items carry check boxes.
Namespace PresentationControls

    Public Class CheckBoxProperties
        Public Property AutoSize As Boolean
        Public Property AutoEllipsis As Boolean
        Public Property ForeColor As Color = SystemColors.ControlText
    End Class

    Public Class CheckBoxComboBoxItem
        Public Property Checked As Boolean
        Public Property Tag As Object
    End Class

    Public Class CheckBoxComboBox
        Inherits ComboBox

        Private checkBoxPropertiesValue As New CheckBoxProperties
        Private ReadOnly itemList As New List(Of CheckBoxComboBoxItem)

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
                    itemList.Add(New CheckBoxComboBoxItem)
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

    End Class

End Namespace
