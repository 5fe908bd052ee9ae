''' <summary>Layout and state helpers for forms and their controls.</summary>
Public Module FormSetting

    ''' <summary>Gives every control of the form, nested ones too, the font size of the form.</summary>
    Public Sub SetFormAllControlsFontSize(form As Form)
        SetControlsFontSize(form, form.Font.Size)
    End Sub

    Private Sub SetControlsFontSize(parent As Control, size As Single)
        For Each child As Control In parent.Controls
            If child.Font.Size <> size Then child.Font = New Font(child.Font.FontFamily, size, child.Font.Style)
            SetControlsFontSize(child, size)
        Next
    End Sub

    ''' <summary>Places follower on the same line right after front, gap pixels away.</summary>
    Public Sub ControlLocationFollowFront(front As Control, follower As Control, gap As Integer)
        follower.Location = New Point(front.Right + gap, front.Top + (front.Height - follower.Height) \ 2)
    End Sub

    ''' <summary>Gives every check box in the container, nested ones too, the state checked (False unchecks them).</summary>
    Public Sub UncheckAllCheckbox(container As Control, checked As Boolean)
        For Each child As Control In container.Controls
            If TypeOf child Is CheckBox Then DirectCast(child, CheckBox).Checked = checked
            UncheckAllCheckbox(child, checked)
        Next
    End Sub

    ''' <summary>
    ''' Shows the wait cursor on the form while busy and the default one after; the control that
    ''' started the work (sender, may be Nothing) is disabled meanwhile so it cannot be clicked twice.
    ''' Whether it is enabled again afterwards is left to the form's own status code.
    ''' </summary>
    Public Sub WaitCursor(busy As Boolean, form As Form, sender As Object)
        form.Cursor = If(busy, Cursors.WaitCursor, Cursors.Default)
        Dim control As Control = TryCast(sender, Control)
        If busy AndAlso control IsNot Nothing Then control.Enabled = False
    End Sub

End Module
