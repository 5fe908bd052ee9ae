''' <summary>Makes changed settings take effect.</summary>
Public Class RefreshSettings

    ''' <summary>
    ''' Asks whether to restart the Windows shell (explorer) so the settings take effect. Yes ends
    ''' the running shell and starts it again; with no shell running nothing is started.
    ''' </summary>
    Public Shared Sub AskToRestartExplorer()
        If MessageBox.Show("Restart Windows Explorer now so that the changes take effect?", Application.ProductName,
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        Dim shells As Process() = Process.GetProcessesByName("explorer")
        If shells.Length = 0 Then Exit Sub
        Dim shellPath As String = "explorer.exe"
        For Each shell As Process In shells
            Try
                shellPath = shell.MainModule.FileName
            Catch ex As Exception

            End Try
            Try
                shell.Kill()
                shell.WaitForExit(5000)
            Catch ex As Exception

            End Try
        Next
        ' Windows may have started the shell again by itself.
        If Process.GetProcessesByName("explorer").Length = 0 Then Process.Start(shellPath)
    End Sub

End Class
