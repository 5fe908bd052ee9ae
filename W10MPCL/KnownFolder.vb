Imports System.IO
Imports System.Runtime.InteropServices

''' <summary>Folders of this machine and user.</summary>
Public Class KnownFolder

    ''' <summary>The user's temp folder, ending in a separator; "" when it cannot be found (it is read in field initializers, so it never throws).</summary>
    Public Shared ReadOnly Property Folder_UserTemp As String
        Get
            Try
                Dim folder As String = Path.GetTempPath()
                If Not folder.EndsWith(Path.DirectorySeparatorChar) Then folder &= Path.DirectorySeparatorChar
                Return folder
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' The partition that holds the system, "C:" on Windows. Where the system folder is unknown
    ''' (Mono) the runtime's own folder stands for it, so this is "/" there.
    ''' </summary>
    Public Shared ReadOnly Property Folder_SystemPartitionWithColon As String
        Get
            Dim folder As String = Environment.SystemDirectory
            If folder = "" Then folder = RuntimeEnvironment.GetRuntimeDirectory()
            Return Path.GetPathRoot(folder).TrimEnd("\"c)
        End Get
    End Property

End Class
