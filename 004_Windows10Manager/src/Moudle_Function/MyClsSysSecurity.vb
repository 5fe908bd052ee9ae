Imports System.IO
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports Microsoft.Win32

Namespace Moudle_Function

    ''' <summary>
    ''' The registry policies behind frmSecurityDriveProgram: hidden and restricted drives,
    ''' removable storage access, and the lists of restricted and allowed programs.
    ''' </summary>
    Public Class MyClsSysSecurity

        Private Const ExplorerPolicies As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        ' The removable storage policy; each device class keeps its permissions in a subkey.
        Friend Const RemovableStorageDevices As String = "Software\Policies\Microsoft\Windows\RemovableStorageDevices"
        Private Const DeviceInstall As String = "Software\Policies\Microsoft\Windows\DeviceInstall"
        Private Const USBSTOR As String = "SYSTEM\CurrentControlSet\Services\USBSTOR"
        Private Const WindowsSearch As String = "Software\Policies\Microsoft\Windows\Windows Search"

        ''' <summary>
        ''' Cells 2 to 5 of each drive row hold one switch each, in the order of the masks here:
        ''' hidden and restricted for the current user, then for all users.
        ''' </summary>
        Private ReadOnly DriveMaskRoots As RegistryKey() = {Registry.CurrentUser, Registry.CurrentUser, Registry.LocalMachine, Registry.LocalMachine}
        Private ReadOnly DriveMaskNames As String() = {"NoDrives", "NoViewOnDrive", "NoDrives", "NoViewOnDrive"}

#Region "********************可移动存储********************"
        Public Property Deny_All As Boolean
            Get
                Return ReadDword(Registry.LocalMachine, RemovableStorageDevices, "Deny_All") <> 0
            End Get
            Set(value As Boolean)
                WriteDword(Registry.LocalMachine, RemovableStorageDevices, "Deny_All", If(value, 1, 0))
            End Set
        End Property

        Public Property DenyRemovableDevices As Boolean
            Get
                Return ReadDword(Registry.LocalMachine, DeviceInstall & "\Restrictions", "DenyRemovableDevices") <> 0
            End Get
            Set(value As Boolean)
                WriteDword(Registry.LocalMachine, DeviceInstall & "\Restrictions", "DenyRemovableDevices", If(value, 1, 0))
            End Set
        End Property

        ''' <summary>The USB storage driver is off when its service starts never (4) instead of on demand (3).</summary>
        Public Property DisableUSBSTOR As Boolean
            Get
                Return ReadDword(Registry.LocalMachine, USBSTOR, "Start") = 4
            End Get
            Set(value As Boolean)
                WriteDword(Registry.LocalMachine, USBSTOR, "Start", If(value, 4, 3))
            End Set
        End Property

        Public Property DisableOnSoftRemove As Boolean
            Get
                Return ReadDword(Registry.LocalMachine, DeviceInstall & "\Settings", "DisableOnSoftRemove") <> 0
            End Get
            Set(value As Boolean)
                WriteDword(Registry.LocalMachine, DeviceInstall & "\Settings", "DisableOnSoftRemove", If(value, 1, 0))
            End Set
        End Property

        Public Property DisableRemovableDriveIndexing As Boolean
            Get
                Return ReadDword(Registry.LocalMachine, WindowsSearch, "DisableRemovableDriveIndexing") <> 0
            End Get
            Set(value As Boolean)
                WriteDword(Registry.LocalMachine, WindowsSearch, "DisableRemovableDriveIndexing", If(value, 1, 0))
            End Set
        End Property

        ''' <summary>One permission (Deny_Read, Deny_Write, Deny_Execute) of a device class.</summary>
        Public Function ReadRegistry(Root As RegistryKey, ClassGuid As String, ValueName As String) As Boolean
            Return ReadDword(Root, RemovableStorageDevices & "\" & ClassGuid, ValueName) <> 0
        End Function
#End Region

#Region "********************隐藏驱动器********************"
        Public Sub GetNoDrivesOrNoViewOnDrive(Tree As AdvTree)
            For i As Integer = 0 To 3
                Dim Mask As Integer = ReadDword(DriveMaskRoots(i), ExplorerPolicies, DriveMaskNames(i))
                For Each DriveNode As Node In Tree.Nodes
                    ' A switch is on while its drive is shown, that is while the drive's bit is clear.
                    CType(DriveNode.Cells(i + 2).HostedItem, SwitchButtonItem).Value = (Mask And DriveBit(DriveNode.Text)) = 0
                Next
            Next
        End Sub

        ''' <summary>Bits of letters that have no row (A and B) keep their stored value.</summary>
        Public Sub SaveHideOrNoViewDrives(Tree As AdvTree)
            For i As Integer = 0 To 3
                Dim Mask As Integer = ReadDword(DriveMaskRoots(i), ExplorerPolicies, DriveMaskNames(i))
                For Each DriveNode As Node In Tree.Nodes
                    If CType(DriveNode.Cells(i + 2).HostedItem, SwitchButtonItem).Value Then
                        Mask = Mask And Not DriveBit(DriveNode.Text)
                    Else
                        Mask = Mask Or DriveBit(DriveNode.Text)
                    End If
                Next
                WriteDword(DriveMaskRoots(i), ExplorerPolicies, DriveMaskNames(i), Mask)
            Next
        End Sub

        ''' <summary>A is bit 0, B bit 1, up to Z at bit 25.</summary>
        Private Function DriveBit(DriveName As String) As Integer
            Return 1 << (Asc(Char.ToUpper(DriveName(0))) - Asc("A"c))
        End Function
#End Region

#Region "********************禁止运行的程序********************"
        Public Property DisallowRun As Boolean
            Get
                Return ReadDword(Registry.CurrentUser, ExplorerPolicies, "DisallowRun") <> 0
            End Get
            Set(value As Boolean)
                WriteDword(Registry.CurrentUser, ExplorerPolicies, "DisallowRun", If(value, 1, 0))
            End Set
        End Property

        ''' <summary>The list holds program file names, so a stored entry has no path to show.</summary>
        Public Sub GetRestrictExe(Tree As AdvTree)
            For Each FileName As String In ReadList(ExplorerPolicies & "\DisallowRun").Values
                Dim ExeNode As New Node(FileName)
                ExeNode.Cells.Add(New Cell(""))
                Tree.Nodes.Add(ExeNode)
            Next
        End Sub

        Public Sub AddRestrictExeLivItems(Tree As AdvTree, Dialog As OpenFileDialog)
            Dialog.FileName = ""
            If Dialog.ShowDialog() = DialogResult.OK Then
                For Each FullName As String In Dialog.FileNames
                    Dim ExeNode As New Node(Path.GetFileName(FullName))
                    ExeNode.Cells.Add(New Cell(FullName))
                    Tree.Nodes.Add(ExeNode)
                Next
            End If
        End Sub

        Public Sub SaveRestrictExe(Tree As AdvTree)
            WriteList(ExplorerPolicies & "\DisallowRun", Tree.Nodes.Select(Function(n) n.Text))
        End Sub

        Public Sub RestoreRestrictExe()
            DisallowRun = False
            Registry.CurrentUser.DeleteSubKeyTree(ExplorerPolicies & "\DisallowRun", False)
        End Sub
#End Region

#Region "********************只允许运行的程序********************"
        ''' <summary>Each row shows the entry's number and its program file name.</summary>
        Public Sub GetRunExe(Tree As AdvTree)
            For Each Entry As KeyValuePair(Of String, String) In ReadList(ExplorerPolicies & "\RestrictRun")
                Dim ExeNode As New Node(Entry.Key)
                ExeNode.Cells.Add(New Cell(Entry.Value))
                Tree.Nodes.Add(ExeNode)
            Next
        End Sub

        Public Sub AddCanRunLivItem(Tree As AdvTree, FileName As String)
            Dim ExeNode As New Node((Tree.Nodes.Count + 1).ToString)
            ExeNode.Cells.Add(New Cell(Path.GetFileName(FileName)))
            Tree.Nodes.Add(ExeNode)
        End Sub

        Public Sub SaveRunExe(Tree As AdvTree)
            WriteDword(Registry.CurrentUser, ExplorerPolicies, "RestrictRun", 1)
            WriteList(ExplorerPolicies & "\RestrictRun", Tree.Nodes.Select(Function(n) n.Cells(1).Text))
        End Sub

        Public Sub RestoreAll()
            WriteDword(Registry.CurrentUser, ExplorerPolicies, "RestrictRun", 0)
            Registry.CurrentUser.DeleteSubKeyTree(ExplorerPolicies & "\RestrictRun", False)
        End Sub
#End Region

#Region "********************注册表********************"
        Private Function ReadDword(Root As RegistryKey, SubKey As String, ValueName As String) As Integer
            Using Key As RegistryKey = Root.OpenSubKey(SubKey)
                If Key Is Nothing Then Return 0
                Return CInt(Key.GetValue(ValueName, 0))
            End Using
        End Function

        Private Sub WriteDword(Root As RegistryKey, SubKey As String, ValueName As String, Data As Integer)
            Using Key As RegistryKey = Root.CreateSubKey(SubKey)
                Key.SetValue(ValueName, Data, RegistryValueKind.DWord)
            End Using
        End Sub

        ''' <summary>
        ''' A program list: values named 1, 2, 3 ... in the current user's hive, in the order of their
        ''' numbers; names of the same number (a name that is no number counts as 0) follow each other by name.
        ''' </summary>
        Private Function ReadList(SubKey As String) As SortedDictionary(Of String, String)
            Dim List As New SortedDictionary(Of String, String)(Comparer(Of String).Create(Function(a, b) If(Val(a) = Val(b), String.CompareOrdinal(a, b), Val(a).CompareTo(Val(b)))))
            Using Key As RegistryKey = Registry.CurrentUser.OpenSubKey(SubKey)
                If Key IsNot Nothing Then
                    For Each ValueName As String In Key.GetValueNames()
                        List(ValueName) = Key.GetValue(ValueName, "").ToString
                    Next
                End If
            End Using
            Return List
        End Function

        Private Sub WriteList(SubKey As String, Entries As IEnumerable(Of String))
            Registry.CurrentUser.DeleteSubKeyTree(SubKey, False)
            Using Key As RegistryKey = Registry.CurrentUser.CreateSubKey(SubKey)
                Dim Number As Integer = 0
                For Each Entry As String In Entries
                    Number += 1
                    Key.SetValue(Number.ToString, Entry, RegistryValueKind.String)
                Next
            End Using
        End Sub
#End Region

    End Class

End Namespace
