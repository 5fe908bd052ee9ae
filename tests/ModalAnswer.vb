''' <summary>
''' Answers the message boxes and file dialogs a form shows while a test drives it: a timer on the
''' UI thread keeps ticking inside the modal loop and answers each new modal form.
''' </summary>
Public NotInheritable Class ModalAnswer
    Implements IDisposable

    Private ReadOnly timer As New Timer With {.Interval = 100}
    Private ReadOnly known As New HashSet(Of Form)
    Public ReadOnly Property Answered As New List(Of String)

    Public Sub New(answer As DialogResult)
        For Each open As Form In Application.OpenForms
            known.Add(open)
        Next
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If open.Modal AndAlso Not known.Contains(open) Then
                        known.Add(open)
                        Answered.Add(String.Join(" ", open.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                        open.DialogResult = answer
                    End If
                Next
            End Sub
        timer.Start()
    End Sub

    ''' <summary>Answers the next modal file dialog as a user would: types the path in its file name box and presses Open.</summary>
    Public Shared Sub FileDialog(path As String)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                If dialog Is Nothing Then Return
                timer.Dispose()
                dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
            End Sub
        timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub

End Class
