''' <summary>Hardware of this machine, through WMI.</summary>
Public Class DetectHardwares

    ''' <summary>
    ''' The logical drives on the physical disk (its Win32_DiskDrive DeviceID, e.g.
    ''' \\.\PHYSICALDRIVE0), upper case: {"C:", "D:"}.
    ''' </summary>
    Public Shared Function GetLogicalDiskFromWin32_DiskDrive_ToUpper(physicalDriveName As String) As List(Of String)
        Dim result As New List(Of String)
        Dim wmi As Object = GetObject("winmgmts:\\.\root\cimv2")
        ' Backslashes in a WQL string are escaped.
        For Each partition As Object In wmi.ExecQuery("ASSOCIATORS OF {Win32_DiskDrive.DeviceID='" & physicalDriveName.Replace("\", "\\") & "'} WHERE AssocClass = Win32_DiskDriveToDiskPartition")
            For Each logicalDisk As Object In wmi.ExecQuery("ASSOCIATORS OF {Win32_DiskPartition.DeviceID='" & partition.DeviceID.ToString & "'} WHERE AssocClass = Win32_LogicalDiskToPartition")
                result.Add(logicalDisk.DeviceID.ToString.ToUpper)
            Next
        Next
        Return result
    End Function

End Class
