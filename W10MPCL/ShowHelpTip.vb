Imports DevComponents.DotNetBar

''' <summary>Help tips and short messages over a form.</summary>
Public Class ShowHelpTip

    ''' <summary>Styles the balloon (the sender) before it shows: the message font on the tooltip colours.</summary>
    Public Shared Sub BalloonTip_BalloonDisplaying(sender As Object, e As EventArgs)
        Dim balloon As Control = TryCast(sender, Control)
        If balloon Is Nothing Then Exit Sub
        balloon.Font = SystemFonts.MessageBoxFont
        balloon.BackColor = SystemColors.Info
        balloon.ForeColor = SystemColors.InfoText
    End Sub

    ''' <summary>Shows text over parent for the given milliseconds.</summary>
    Public Shared Sub ToastNotification(parent As Control, text As String, milliseconds As Integer, position As eToastPosition)
        DevComponents.DotNetBar.ToastNotification.Show(parent, text, Nothing, milliseconds, position)
    End Sub

End Class
