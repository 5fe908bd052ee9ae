Imports System.IO
Imports System.Reflection
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports Microsoft.Win32
Imports Windows10Manager
Imports Xunit

Public Class SecurityDriveProgramTests

    ''' <summary>
    ''' Holds the per-letter drive masks NoDrives and NoViewOnDrive, and the DisallowRun and
    ''' RestrictRun switches with their list subkeys of the same names; each test first deletes the
    ''' key in the scope it uses, so results do not depend on earlier runs.
    ''' </summary>
    Private Const Explorer As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Private Const Storage As String = "Software\Policies\Microsoft\Windows\RemovableStorageDevices"
    ''' <summary>
    ''' Subkey whose Deny_Read and Deny_Write values the form's removable checkbox list reads and
    ''' writes; the tests only ever touch it under Storage.
    ''' </summary>
    Private Const RemovableClass As String = Storage & "\{53f5630d-b6bf-11d0-94f2-00a0c91efb8b}"

    ''' <summary>
    ''' The form is shown, not just constructed, so its load-time setup fills the trees and controls
    ''' from the registry before a test reads them; callers own it and dispose it through Using.
    ''' </summary>
    Private Shared Function OpenForm() As frmSecurityDriveProgram
        Dim form As New frmSecurityDriveProgram
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Picks the first row whose text starts with the letter and returns the switch hosted in the
    ''' given cell, so each letter must begin exactly one row's text for the lookup to be
    ''' unambiguous.
    ''' </summary>
    Private Shared Function Switch(tree As AdvTree, letter As String, cell As Integer) As SwitchButtonItem
        Return CType(tree.Nodes.First(Function(n) n.Text.StartsWith(letter)).Cells(cell).HostedItem, SwitchButtonItem)
    End Function

    ''' <summary>
    ''' Returns Nothing both when the key is missing, through the ?. on the unopened key, and when
    ''' the value is absent, which lets the asserts tell "not written" from 0.
    ''' </summary>
    Private Shared Function Value(root As RegistryKey, key As String, name As String) As Object
        Using opened As RegistryKey = root.OpenSubKey(key)
            Return opened?.GetValue(name)
        End Using
    End Function

    <Fact>
    Public Sub HideDrives_ShowsTheMasksOfBothScopesAndAppliesTheSwitches()
        ' Both scopes are cleared first; passing False makes a missing key no error.
        Registry.CurrentUser.DeleteSubKeyTree(Explorer, False)
        Registry.LocalMachine.DeleteSubKeyTree(Explorer, False)
        ' One bit per drive letter counting from A: 1 Or 8 is 9, the bits of A and D.
        Registry.CurrentUser.CreateSubKey(Explorer).SetValue("NoDrives", 1 Or 8)
        ' Bit 25 is Z, the last letter, set only in the machine scope.
        Registry.LocalMachine.CreateSubKey(Explorer).SetValue("NoViewOnDrive", 1 << 25)
        ' The form opens first, so ModalAnswer records it as already known and answers only
        ' dialogs that appear after that, here the message Apply shows.
        Using form = OpenForm(), answer As New ModalAnswer(DialogResult.No)
            Dim tree As AdvTree = form.atHideDrive
            ' Cells 2 to 5 each host one switch; these four checks tie the stored bits of D and Z
            ' to particular cells before anything is changed.
            Assert.False(Switch(tree, "D", 2).Value)
            Assert.True(Switch(tree, "D", 3).Value)
            Assert.True(Switch(tree, "Z", 4).Value)
            Assert.False(Switch(tree, "Z", 5).Value)
            Switch(tree, "D", 2).Value = True
            Switch(tree, "E", 4).Value = False
            form.btnXApplyHideDrive.PerformClick()
            ' Apply raises exactly one message box, answered No, and the values checked below are
            ' what it writes after that answer.
            Assert.Single(answer.Answered)
        End Using
        ' A has no row, so its bit stays as it was.
        Assert.Equal(1, Value(Registry.CurrentUser, Explorer, "NoDrives"))
        ' This value did not exist before; Apply writes it as 0 instead of leaving it out.
        Assert.Equal(0, Value(Registry.CurrentUser, Explorer, "NoViewOnDrive"))
        ' 16 is bit 4, so E is the only letter left hidden in the machine's NoDrives mask.
        Assert.Equal(16, Value(Registry.LocalMachine, Explorer, "NoDrives"))
        ' Z's bit, untouched by the switches, comes back unchanged.
        Assert.Equal(1 << 25, Value(Registry.LocalMachine, Explorer, "NoViewOnDrive"))
    End Sub

    <Fact>
    Public Sub RemovableStorage_ShowsTheStoredPolicySavesItAndRestores()
        ' The whole policy tree is removed, so only Deny_Write = 1 is stored when the form reads
        ' it.
        Registry.LocalMachine.DeleteSubKeyTree(Storage, False)
        Registry.LocalMachine.CreateSubKey(RemovableClass).SetValue("Deny_Write", 1)
        Using form = OpenForm()
            form.SuperTabControl1.SelectedTab = form.stiRSD
            ' Item 0 maps to Deny_Read and item 1 to Deny_Write: only the latter was stored, and
            ' checking item 0 below makes Deny_Read 1 on save.
            Assert.False(form.cbcbRemovable.CheckBoxItems(0).Checked)
            Assert.True(form.cbcbRemovable.CheckBoxItems(1).Checked)
            form.cbRemovable.Checked = True
            form.cbcbRemovable.CheckBoxItems(0).Checked = True
            form.cbDisableUSBSTOR.Checked = True
            form.btnXSaveRemovableStorage.PerformClick()
            Assert.Equal(1, Value(Registry.LocalMachine, RemovableClass, "Deny_Read"))
            Assert.Equal(1, Value(Registry.LocalMachine, RemovableClass, "Deny_Write"))
            ' Checking cbDisableUSBSTOR makes Save set the USBSTOR service's Start to 4.
            Assert.Equal(4, Value(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Services\USBSTOR", "Start"))

            ' Restore asks a question first and only proceeds on Yes; the answerer is disposed
            ' right after, so its timer no longer runs during the later steps.
            Using New ModalAnswer(DialogResult.Yes)
                form.btnXRestoreRemovableStorage.PerformClick()
            End Using
            ' Restore writes 0 into both values rather than deleting them, and puts Start back to
            ' 3.
            Assert.Equal(0, Value(Registry.LocalMachine, RemovableClass, "Deny_Read"))
            Assert.Equal(0, Value(Registry.LocalMachine, RemovableClass, "Deny_Write"))
            Assert.Equal(3, Value(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Services\USBSTOR", "Start"))

            form.cbbDeny_All.Checked = True
            ' Checking the deny-all box disables the group holding the separate rights.
            Assert.False(form.grbDeny_All.Enabled)
        End Using
    End Sub

    ''' <summary>A program to pick in the Open dialog.</summary>
    Private Shared Function NewProgram() As String
        ' Each call rewrites the same empty file at the same path, so calling it again later
        ' yields an equal string to compare against.
        Dim program As String = Path.Combine(Path.GetTempPath(), "third.exe")
        File.WriteAllText(program, "")
        Return program
    End Function

    <Fact>
    Public Sub RestrictedPrograms_AddRemoveAndSaveWriteDisallowRunAndAnEmptyListRestores()
        Registry.CurrentUser.DeleteSubKeyTree(Explorer, False)
        Dim list As RegistryKey = Registry.CurrentUser.CreateSubKey(Explorer & "\DisallowRun")
        list.SetValue("1", "second.exe")
        ' Names that are no number count as 0 and follow each other by name.
        list.SetValue("b", "first.exe")
        ' "a" and "b" both count as 0 and sort a before b, ahead of "1", giving zero.exe,
        ' first.exe, second.exe.
        list.SetValue("a", "zero.exe")
        Using form = OpenForm()
            form.SuperTabControl1.SelectedTab = form.stiRestrictProgram
            Dim tree As AdvTree = form.atRestrictedProgram
            Assert.Equal({"zero.exe", "first.exe", "second.exe"}, tree.Nodes.Select(Function(n) n.Text))
            ' The answer is scheduled before the click, because PerformClick does not return while
            ' the Open dialog is modal; the timer fills in the path from inside the dialog's loop.
            ModalAnswer.FileDialog(NewProgram())
            form.btnXAddRestrictEXE.PerformClick()
            ' Node text is the file name and cell 1 the full path.
            Assert.Equal(NewProgram(), tree.Nodes.Single(Function(n) n.Text = "third.exe").Cells(1).Text)
            ' Remove stays disabled until a row is selected.
            Assert.False(form.btnXRemoveRestrictExe.Enabled)
            tree.SelectedNode = tree.Nodes(0)
            form.btnXRemoveRestrictExe.PerformClick()
            ' Removing row 0 drops zero.exe; Save then numbers the rest from 1 in list order and
            ' sets the DisallowRun switch to 1.
            form.btnXSaveRestrictExe.PerformClick()
            Assert.Equal(1, Value(Registry.CurrentUser, Explorer, "DisallowRun"))
            Assert.Equal("first.exe", Value(Registry.CurrentUser, Explorer & "\DisallowRun", "1"))
            Assert.Equal("second.exe", Value(Registry.CurrentUser, Explorer & "\DisallowRun", "2"))
            Assert.Equal("third.exe", Value(Registry.CurrentUser, Explorer & "\DisallowRun", "3"))
            ' Only three entries are written, so nothing past "3" exists.
            Assert.Null(Value(Registry.CurrentUser, Explorer & "\DisallowRun", "4"))

            ' Remove acts only on a selection, so the first row is selected before each click
            ' until the tree is empty.
            While tree.Nodes.Count > 0
                tree.SelectedNode = tree.Nodes(0)
                form.btnXRemoveRestrictExe.PerformClick()
            End While
            form.btnXSaveRestrictExe.PerformClick()
            ' An empty list saves the switch as 0 and deletes the list subkey altogether.
            Assert.Equal(0, Value(Registry.CurrentUser, Explorer, "DisallowRun"))
            Assert.Null(Registry.CurrentUser.OpenSubKey(Explorer & "\DisallowRun"))
        End Using
    End Sub

    <Fact>
    Public Sub AllowedPrograms_AddRemoveAndSaveWriteRestrictRunNumberedFromOne()
        Registry.CurrentUser.DeleteSubKeyTree(Explorer, False)
        Dim list As RegistryKey = Registry.CurrentUser.CreateSubKey(Explorer & "\RestrictRun")
        list.SetValue("1", "first.exe")
        list.SetValue("2", "second.exe")
        Using form = OpenForm()
            form.SuperTabControl1.SelectedTab = form.stiRestrictProgram
            Dim tree As AdvTree = form.atProgramRun
            ModalAnswer.FileDialog(NewProgram())
            form.btnXAddRunExe.PerformClick()
            ' In this tree cell 1 holds the file name, unlike the restricted tree, where it holds
            ' the full path.
            Assert.Equal({"first.exe", "second.exe", "third.exe"}, tree.Nodes.Select(Function(n) n.Cells(1).Text))
            tree.SelectedNode = tree.Nodes(0)
            form.btnXRemoveRunExe.PerformClick()
            ' Save here asks one question; even answered No, the list and switch are written, as
            ' the checks after the form closes show.
            Using answer As New ModalAnswer(DialogResult.No)
                form.btnXSaveRunExe.PerformClick()
                Assert.Single(answer.Answered)
            End Using
        End Using
        Assert.Equal(1, Value(Registry.CurrentUser, Explorer, "RestrictRun"))
        ' first.exe was removed, so second.exe becomes "1" and third.exe "2".
        Assert.Equal("second.exe", Value(Registry.CurrentUser, Explorer & "\RestrictRun", "1"))
        Assert.Equal("third.exe", Value(Registry.CurrentUser, Explorer & "\RestrictRun", "2"))
        Assert.Null(Value(Registry.CurrentUser, Explorer & "\RestrictRun", "3"))
    End Sub

    <Fact>
    Public Sub DiskWriteProtection_EnableAndRestoreRunDiskpartOnTheSelectedDisk()
        Dim image As String = Path.GetTempFileName()
        ' New Byte(1048575) has 1048576 elements, a 1 MiB zero-filled image.
        File.WriteAllBytes(image, New Byte(1048575) {})
        ' --show makes losetup print the device it attached, for example /dev/loop0, which RunTool
        ' returns without its trailing newline.
        Dim loopDevice As String = RunTool("losetup", "-f --show " & image)
        ' File listing the disk numbers currently set read-only, one per line.
        Dim stateFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "diskpart", "readonly-disks.txt")
        Dim script As String = W10MPCL.KnownFolder.Folder_UserTemp & "Windows10ManagerDiskWP.reg"
        Try
            Using form = OpenForm()
                ' The disk holding the system partition is left out.
                Assert.DoesNotContain(form.atDiskWP.Nodes, Function(n) n.Cells(1).Text.Split(","c).Contains(W10MPCL.KnownFolder.Folder_SystemPartitionWithColon))
                ' Cell 2 holds the device name, for example loop0 for /dev/loop0, which is what
                ' Path.GetFileName yields.
                Dim disk As Node = form.atDiskWP.Nodes.Single(Function(n) n.Cells(2).Text = Path.GetFileName(loopDevice))
                ' Its Tag, the number the diskpart script selects, is the disk's own number.
                Assert.Equal("\\.\PHYSICALDRIVE" & disk.Tag.ToString, disk.Text)
                form.atDiskWP.SelectedNode = disk
                form.btnXEnableDiskWriteProtecion.PerformClick()
                ' Enable writes a two-line script that selects the disk by its Tag and sets it
                ' read-only.
                Assert.Equal({"select disk " & disk.Tag.ToString, "attributes disk set readonly"}, File.ReadAllLines(script))
                ' The disk's number is recorded as the only line.
                Assert.Equal({disk.Tag.ToString}, File.ReadAllLines(stateFile))

                form.btnXRestoreDiskWriteProtection.PerformClick()
                ' Restore writes its own script file, which clears the attribute instead of
                ' setting it.
                Assert.Equal({"select disk " & disk.Tag.ToString, "attributes disk clear readonly"}, File.ReadAllLines(W10MPCL.KnownFolder.Folder_UserTemp & "Windows10ManagerDiskES.reg"))
                ' Clearing the attribute removes the number, leaving the file empty but present.
                Assert.Empty(File.ReadAllLines(stateFile))
            End Using
        Finally
            ' The loop device is detached and the image deleted even when an assert fails.
            RunTool("losetup", "-d " & loopDevice)
            File.Delete(image)
        End Try
    End Sub

    <Fact>
    Public Sub DiskImmunity_ReplacesTheDrivesAutorunFileWithTheFolderAndUnimmunizeRemovesIt()
        Dim scratch As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim image As String = Path.Combine(scratch, "ext4.img"), mount As String = Directory.CreateDirectory(Path.Combine(scratch, "ext4")).FullName
        Dim autorun As String = Path.Combine(mount, "autorun.inf")
        ' New Byte(4194303) gives a 4 MiB file; -F lets mkfs.ext4 format a plain file and -q keeps
        ' its output quiet.
        File.WriteAllBytes(image, New Byte(4194303) {})
        RunTool("mkfs.ext4", "-q -F " & image)
        Dim loopDevice As String = RunTool("losetup", "-f --show " & image)
        Try
            RunTool("mount", loopDevice & " " & mount)
            ' A regular autorun.inf file exists on the drive before immunizing, so the test shows
            ' it is replaced by a folder.
            File.WriteAllText(autorun, "[autorun]")
            Using form = OpenForm()
                form.SuperTabControl1.SelectedTab = form.stiDiskImmunity
                Dim tree As AdvTree = form.atDiskImmunity
                Dim drive As Node = tree.Nodes.Single(Function(n) n.Text = mount)
                ' "Fixed" maps to "Local Disk" through the form's TransferTypeName.
                Assert.Equal("Local Disk", drive.Cells(2).Text)
                Assert.False(form.btnXImmunize.Enabled)
                ' Invoking the protected OnClick raises the Click event as a mouse click would, so
                ' the select-all handler runs instead of only a property changing.
                GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.cbImmunitySelectAll, {EventArgs.Empty})
                Assert.True(tree.Nodes.All(Function(n) n.Checked))
                ' The other rows are unchecked so only the test drive is acted on.
                For Each other As Node In tree.Nodes.Where(Function(n) n IsNot drive)
                    other.Checked = False
                Next
                ' A checked row is enough to enable Unimmunize.
                Assert.True(form.btnXUnimmunition.Enabled)

                ' ext4 is no NTFS, so the drive is offered the conversion first.
                Using answer As New ModalAnswer(DialogResult.No)
                    form.btnXImmunize.PerformClick()
                    Assert.Single(answer.Answered)
                End Using
                ' The autorun.inf path is now a directory, so a file of that name can no longer be
                ' created there.
                Assert.True(Directory.Exists(autorun))
                ' Cell 4 shows an image for an immunized drive.
                Assert.NotNull(tree.Nodes.Single(Function(n) n.Text = mount).Cells(4).Images.Image)
                Assert.False(form.btnXImmunize.Enabled)

                ' Rows are looked up again by mount path rather than through drive, so the checks
                ' hold whether or not the tree rebuilt its nodes.
                tree.Nodes.Single(Function(n) n.Text = mount).Checked = True
                form.btnXUnimmunition.PerformClick()
                ' Unimmunize removes the folder, clears the image and disables both buttons again.
                Assert.False(Directory.Exists(autorun))
                Assert.Null(tree.Nodes.Single(Function(n) n.Text = mount).Cells(4).Images.Image)
                Assert.False(form.btnXImmunize.Enabled)
                Assert.False(form.btnXUnimmunition.Enabled)
            End Using
        Finally
            ' Teardown runs in reverse of setup: unmount, detach the loop device, then delete the
            ' scratch folder and image.
            RunTool("umount", mount)
            RunTool("losetup", "-d " & loopDevice)
            Directory.Delete(scratch, True)
        End Try
    End Sub

    <Fact>
    Public Sub DriveTypeNames_MapFixedAndRemovableAndAnythingElseToUnknown()
        Using form As New frmSecurityDriveProgram
            ' TransferTypeName is not public, so it is reached through reflection on the instance.
            Dim transfer As MethodInfo = GetType(frmSecurityDriveProgram).GetMethod("TransferTypeName", BindingFlags.NonPublic Or BindingFlags.Instance)
            Assert.Equal("Local Disk", transfer.Invoke(form, {"Fixed"}))
            Assert.Equal("Removable Disk", transfer.Invoke(form, {"Removable"}))
            ' Any name other than "Fixed" or "Removable", including "", gives "Unknown".
            Assert.Equal("Unknown", transfer.Invoke(form, {"Network"}))
            Assert.Equal("Unknown", transfer.Invoke(form, {""}))
        End Using
    End Sub

    ''' <summary>
    ''' Output is read to the end before WaitForExit, so a full pipe cannot stall the tool; the exit
    ''' code is not looked at.
    ''' </summary>
    Private Shared Function RunTool(program As String, arguments As String) As String
        Using tool As Process = Process.Start(New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output As String = tool.StandardOutput.ReadToEnd().Trim()
            tool.WaitForExit()
            Return output
        End Using
    End Function

End Class
