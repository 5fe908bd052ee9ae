' Stand-in for Windows Management Instrumentation as reached through Visual Basic's
' GetObject("winmgmts:..."), a COM moniker that Mono can't resolve. This module sits in the global
' namespace, so the callers' unqualified GetObject finds it before Microsoft.VisualBasic's; any
' other moniker is handed on to the runtime's GetObject. The service answers, from this machine's
' block devices (/sys/block) and mounts (/proc/mounts), what the project asks of WMI: the
' Win32_DiskDrive instances and the disk -> partition -> logical disk associations.
Imports System.IO
Imports System.Text.RegularExpressions

Public Module WmiMoniker

    Public Function GetObject(Optional PathName As String = Nothing, Optional [Class] As String = Nothing) As Object
        If PathName IsNot Nothing AndAlso PathName.StartsWith("winmgmts:", StringComparison.OrdinalIgnoreCase) Then
            Return New WmiService()
        End If
        Return Microsoft.VisualBasic.Interaction.GetObject(PathName, [Class])
    End Function

End Module

Public Class Win32_DiskDrive
    Public Property DeviceID As String
    Public Property Name As String
    Public Property Model As String
    Public Property Size As Long
    Public Property Index As Integer
    Friend Property KernelName As String
End Class

Public Class Win32_DiskPartition
    Public Property DeviceID As String
    Friend Property KernelName As String
End Class

Public Class Win32_LogicalDisk
    Public Property DeviceID As String
End Class

Public Class WmiService

    Private Const BlockRoot As String = "/sys/block"

    ''' <summary>The instances of a class; this stand-in knows Win32_DiskDrive.</summary>
    Public Function InstancesOf(className As String) As List(Of Object)
        If Not String.Equals(className, "Win32_DiskDrive", StringComparison.OrdinalIgnoreCase) Then
            Throw New ArgumentException("Invalid class: " & className)
        End If
        Return Disks().Cast(Of Object).ToList()
    End Function

    ''' <summary>Answers "ASSOCIATORS OF {Class.DeviceID='id'} WHERE AssocClass = ..." for a disk's
    ''' partitions and a partition's logical disks.</summary>
    Public Function ExecQuery(query As String) As List(Of Object)
        Dim m As Match = Regex.Match(query, "ASSOCIATORS\s+OF\s+\{(\w+)\.DeviceID=['""](.*)['""]\}\s+WHERE\s+AssocClass\s*=\s*(\w+)", RegexOptions.IgnoreCase)
        If Not m.Success Then Throw New ArgumentException("Invalid query: " & query)
        Dim id As String = m.Groups(2).Value.Replace("\\", "\")
        Select Case m.Groups(3).Value.ToLowerInvariant()
            Case "win32_diskdrivetodiskpartition"
                Dim disk As Win32_DiskDrive = Disks().FirstOrDefault(Function(d) d.DeviceID = id)
                If disk Is Nothing Then Return New List(Of Object)
                Return Partitions(disk).Cast(Of Object).ToList()
            Case "win32_logicaldisktopartition"
                Dim partition As Win32_DiskPartition = Disks().SelectMany(AddressOf Partitions).FirstOrDefault(Function(p) p.DeviceID = id)
                If partition Is Nothing Then Return New List(Of Object)
                Return LogicalDisks(partition).Cast(Of Object).ToList()
        End Select
        Throw New ArgumentException("Invalid query: " & query)
    End Function

    ''' <summary>Whole disks with a size, numbered in name order as Windows numbers its drives.</summary>
    Private Function Disks() As List(Of Win32_DiskDrive)
        Dim list As New List(Of Win32_DiskDrive)
        If Not Directory.Exists(BlockRoot) Then Return list
        For Each dir As String In Directory.GetDirectories(BlockRoot).OrderBy(Function(d) d, StringComparer.Ordinal)
            Dim sectors As Long = ReadLong(Path.Combine(dir, "size"))
            If sectors = 0 Then Continue For
            Dim kernelName As String = Path.GetFileName(dir)
            Dim model As String = ReadText(Path.Combine(dir, "device", "model"))
            Dim disk As New Win32_DiskDrive With {
                .Index = list.Count,
                .KernelName = kernelName,
                .Model = If(model = "", kernelName, model),
                .Size = sectors * 512}
            disk.DeviceID = "\\.\PHYSICALDRIVE" & disk.Index
            disk.Name = disk.DeviceID
            list.Add(disk)
        Next
        Return list
    End Function

    ''' <summary>The disk's partitions; a disk without a partition table is its own one partition.</summary>
    Private Function Partitions(disk As Win32_DiskDrive) As IEnumerable(Of Win32_DiskPartition)
        Dim names As List(Of String) = Directory.GetDirectories(Path.Combine(BlockRoot, disk.KernelName)).
            Where(Function(d) File.Exists(Path.Combine(d, "partition"))).
            Select(Function(d) Path.GetFileName(d)).OrderBy(Function(n) n, StringComparer.Ordinal).ToList()
        If names.Count = 0 Then names.Add(disk.KernelName)
        Return names.Select(Function(n, i) New Win32_DiskPartition With {
            .DeviceID = "Disk #" & disk.Index & ", Partition #" & i, .KernelName = n})
    End Function

    ''' <summary>The mount points of the partition's device.</summary>
    Private Function LogicalDisks(partition As Win32_DiskPartition) As IEnumerable(Of Win32_LogicalDisk)
        Dim device As String = "/dev/" & partition.KernelName
        Return File.ReadAllLines("/proc/mounts").Select(Function(l) l.Split(" "c)).
            Where(Function(f) f.Length > 1 AndAlso f(0) = device).
            Select(Function(f) New Win32_LogicalDisk With {.DeviceID = f(1).Replace("\040", " ")})
    End Function

    Private Shared Function ReadText(file As String) As String
        Return If(IO.File.Exists(file), IO.File.ReadAllText(file).Trim(), "")
    End Function

    Private Shared Function ReadLong(file As String) As Long
        Dim value As Long
        Long.TryParse(ReadText(file), value)
        Return value
    End Function

End Class
