Imports System.IO
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports DevComponents.AdvTree
Imports W10MPCL

Partial Public Class frmSecurityDriveProgram
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load calls this once, right after MultiLanguage and before InitDisk and the other init steps
    ''' fill the trees, so only the columns and node spacing of the five trees are scaled here.
    ''' </summary>
    Private Sub SetDPIScale()
        For Each Tree As AdvTree In {atHideDrive, atDiskWP, atRestrictedProgram, atProgramRun, atDiskImmunity}
            DPI.SetAdvTreeColumnWidth(Tree)
            DPI.SetAdvTreeNodeSpacing(Tree)
        Next
    End Sub

    Private Sub btnXCancel_Click(sender As Object, e As EventArgs) Handles btnXCancel.Click
        Me.Close()
    End Sub

#Region "********************磁盘写保护********************"
    ''' <summary>
    ''' Appended to a drive letter, this gives its root, so "E" becomes "E:\".
    ''' </summary>
    Private Function DriveRootSuffix() As String
        Return ":\"
    End Function

    ''' <summary>
    ''' This is the WMI class that lists physical disk drives.
    ''' </summary>
    Private Function DiskDriveClassName() As String
        Return "Win32_DiskDrive"
    End Function

    ''' <summary>
    ''' The leading backslash lets this be joined straight onto a folder path that has no trailing
    ''' separator, such as the system directory.
    ''' </summary>
    Private Function DiskPartFileName() As String
        Return "\diskpart.exe"
    End Function

    ''' <summary>The script switch and the opening quote of its file name.</summary>
    Private Function DiskPartScriptSwitch() As String
        ' The caller must close the quote after the script's path, giving /s "script.txt".
        Return "/s """
    End Function

    ''' <summary>A disk with drive letters keeps its mounted volumes as they were until it is
    ''' attached again.</summary>
    Private Function NoticeDriveMarker() As String
        Return ":"
    End Function

    Private Function WriteProtectionNotice() As String
        Return "Done. Reconnect the disk or restart Windows for its volumes to follow the new setting."
    End Function
#End Region

#Region "********************可移动存储********************"
    ''' <summary>
    ''' The three texts pair by position with the three value names below: the first text goes with
    ''' Deny_Read, the second with Deny_Write and the third with Deny_Execute.
    ''' </summary>
    Private Function FirstPermissionText() As String
        Return strDenyRead
    End Function

    Private Function SecondPermissionText() As String
        Return strDenyWrite
    End Function

    Private Function ThirdPermissionText() As String
        Return strDenyExecute
    End Function

    ''' <summary>
    ''' These are the value names that MyClsSysSecurity.ReadRegistry reads under a device class's
    ''' subkey.
    ''' </summary>
    Private Function FirstPermissionValueName() As String
        Return "Deny_Read"
    End Function

    Private Function SecondPermissionValueName() As String
        Return "Deny_Write"
    End Function

    Private Function ThirdPermissionValueName() As String
        Return "Deny_Execute"
    End Function

    ''' <summary>
    ''' Writes each permission of the combo's device class as ticked or not. Extra, when given, is
    ''' the DWORD written for a ticked permission in place of 1, as its bytes in hex ("03 00 00 00").
    ''' </summary>
    Private Sub SavePermission(CheckBoxComboBoxName As PresentationControls.CheckBoxComboBox, Extra As String)
        ' Extra must hold at least four space-separated hex bytes, which are read in the machine's
        ' byte order; on Windows' little-endian layout, "03 00 00 00" gives 3.
        Dim TickedValue As Integer = 1
        If Extra <> "" Then TickedValue = BitConverter.ToInt32(Extra.Split(" "c).Select(Function(b) Convert.ToByte(b, 16)).ToArray(), 0)
        ' The combo's Tag names the device class subkey. CreateSubKey opens that key or creates
        ' it, so a class with no saved permissions gets one, and it needs write access to the
        ' local machine hive.
        Using Key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(Moudle_Function.MyClsSysSecurity.RemovableStorageDevices & "\" & CheckBoxComboBoxName.Tag.ToString)
            For Each Item As PresentationControls.CheckBoxComboBoxItem In CheckBoxComboBoxName.CheckBoxItems
                ' Each item's Tag is its value name. An unticked permission is written as 0 rather
                ' than deleted, so every item of the combo ends up with a value.
                Key.SetValue(Item.Tag.ToString, If(Item.Checked, TickedValue, 0), Microsoft.Win32.RegistryValueKind.DWord)
            Next
        End Using
    End Sub

    ''' <summary>One handler for the three permission combos: a click anywhere on a combo opens its
    ''' list of permissions to tick.</summary>
    Private Sub cbcbPermission_Click(sender As Object, e As EventArgs) Handles cbcbCDDVD.Click, cbcbRemovable.Click, cbcbWPD.Click
        DirectCast(sender, PresentationControls.CheckBoxComboBox).DroppedDown = True
    End Sub

    Private Function SavedMessage() As String
        Return "Saved"
    End Function

    Private Function DoneMessage() As String
        Return "Done"
    End Function

    ''' <summary>
    ''' The suffixes are joined onto the messages, so DoneMessage() + MessageSuffix() gives "Done.",
    ''' as the toast below shows.
    ''' </summary>
    Private Function MessageSuffix() As String
        Return "."
    End Function

    Private Function RestoreConfirmMessage() As String
        Return "Clear every removable storage restriction"
    End Function

    Private Function QuestionSuffix() As String
        Return "?"
    End Function
#End Region

#Region "********************程序限制********************"
    ''' <summary>
    ''' Joined with ExeFilterPattern, this gives "Programs (*.exe)|*.exe", the description|pattern
    ''' form that a file dialog's filter expects.
    ''' </summary>
    Private Function ProgramFilterText() As String
        Return "Programs (*.exe)|"
    End Function

    Private Function ExeFilterPattern() As String
        Return "*.exe"
    End Function
#End Region

#Region "********************磁盘免疫********************"
    ''' <summary>The DriveType names as TransferTypeName compares them, in lower case.</summary>
    Private Function FixedTypeKey() As String
        Return "fixed"
    End Function

    Private Function RemovableTypeKey() As String
        Return "removable"
    End Function

    Private Function FixedTypeName() As String
        Return "Local Disk"
    End Function

    Private Function RemovableTypeName() As String
        Return "Removable Disk"
    End Function

    Private Function UnknownTypeName() As String
        Return "Unknown"
    End Function

    ''' <summary>
    ''' btnXUnimmunition compares cell 3 after trimming and lower-casing it, so a cell reading
    ''' "NTFS" matches.
    ''' </summary>
    Private Function NtfsFormatName() As String
        Return "ntfs"
    End Function

    Private Function ConvertToNtfsQuestion() As String
        Return "Only an NTFS drive can deny access to its autorun.inf folder. Convert this drive to NTFS now?"
    End Function

    ''' <summary>Windows' convert asks in its own console before it changes the drive.</summary>
    Private Sub ConvertToNTFS(DriveLetter As String)
        Try
            ' TrimEnd turns "E:\" into "E:", the volume form convert takes. WaitForExit blocks
            ' this form until convert ends, and a failure to start it is shown in a message box.
            Process.Start(Environment.SystemDirectory + "\convert.exe", DriveLetter.TrimEnd("\"c) + " /FS:NTFS").WaitForExit()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A folder named autorun.inf keeps anything from writing an autorun.inf file to the drive's
    ''' root; on NTFS everyone is also denied access to the folder, so it can't be removed either.
    ''' </summary>
    Private Sub CreateAutorunFolderAndDenyPermission(DriveLetter As String, IsNTFS As Boolean)
        Try
            ' With a root such as "E:\", this yields "E:\autorun.inf". CreateDirectory does
            ' nothing when the folder already exists, and it throws when a file of that name is
            ' there; that error is shown in the message box below.
            Dim Folder As String = Path.Combine(DriveLetter, "autorun.inf")
            Directory.CreateDirectory(Folder)
            If IsNTFS Then
                Dim Security As DirectorySecurity = Directory.GetAccessControl(Folder)
                ' The deny rule is added to the folder's existing rules rather than replacing
                ' them.
                Security.AddAccessRule(EveryoneDenied())
                Directory.SetAccessControl(Folder, Security)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Function EveryoneDenied() As FileSystemAccessRule
        ' WorldSid is Everyone. The unimmunize step builds this same rule again, so
        ' RemoveAccessRule can match it by identity, rights and type.
        Return New FileSystemAccessRule(New SecurityIdentifier(WellKnownSidType.WorldSid, Nothing), FileSystemRights.FullControl, AccessControlType.Deny)
    End Function

    Private Sub btnXUnimmunition_Click(sender As Object, e As EventArgs) Handles btnXUnimmunition.Click
        WaitCursor(True, Me, sender)
        For Each Node As Node In atDiskImmunity.Nodes
            If Node.Checked Then
                Dim Folder As String = Path.Combine(Node.Text, "autorun.inf")
                Try
                    If Directory.Exists(Folder) Then
                        ' Only NTFS rows were given the deny rule, so only they need it taken off
                        ' before the folder can be deleted.
                        If Node.Cells(3).Text.Trim.ToLower = NtfsFormatName() Then
                            Dim Security As DirectorySecurity = Directory.GetAccessControl(Folder)
                            Security.RemoveAccessRule(EveryoneDenied())
                            Directory.SetAccessControl(Folder, Security)
                        End If
                        ' The delete is recursive, so anything placed inside the folder is removed
                        ' too.
                        Directory.Delete(Folder, True)
                    End If
                Catch ex As Exception
                    ' A failure on one drive is reported, and the loop goes on with the next
                    ' drive.
                    MessageBox.Show(ex.Message)
                End Try
            End If
        Next
        ' The list is rebuilt from scratch, so every row's state is read again and all ticks are
        ' cleared.
        atDiskImmunity.Nodes.Clear()
        initImmunition()
        WaitCursor(False, Me, sender)
        ShowHelpTip.ToastNotification(Me, DoneMessage() + MessageSuffix(), 5000, DevComponents.DotNetBar.eToastPosition.MiddleCenter)
    End Sub

    Private Sub cbImmunitySelectAll_Click(sender As Object, e As EventArgs) Handles cbImmunitySelectAll.Click
        For Each Node As Node In atDiskImmunity.Nodes
            Node.Checked = cbImmunitySelectAll.Checked
        Next
        ' This runs after the loop, so the buttons follow the new state even when the list is
        ' empty.
        SetControlStatusDI()
    End Sub

    Private Sub atDiskImmunity_AfterCheck(sender As Object, e As EventArgs) Handles atDiskImmunity.AfterCheck
        SetControlStatusDI()
    End Sub

    Private Sub SetControlStatusDI()
        ' On an empty list, Any is False, so both buttons stay disabled.
        Dim AnyChecked As Boolean = atDiskImmunity.Nodes.Any(Function(n) n.Checked)
        btnXImmunize.Enabled = AnyChecked
        btnXUnimmunition.Enabled = AnyChecked
    End Sub

    Private Sub btnXSystemAutoPlay_Click(sender As Object, e As EventArgs) Handles btnXSystemAutoPlay.Click
        Try
            ' The ms-settings URI opens the AutoPlay page of Windows Settings through the shell.
            Process.Start("ms-settings:autoplay")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

End Class
