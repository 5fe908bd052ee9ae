' Runs the form's drive and program security tabs: hiding drive letters, setting or clearing a
' disk's read-only attribute, removable-storage access rules, lists of blocked and allowed
' programs, and autorun immunization of drives. Most tabs follow one shape: an init routine fills
' an AdvTree or check boxes from objMyClsSysSecurity or from the live system, selection handlers
' switch the action buttons on or off, and a save button hands the control contents back to
' objMyClsSysSecurity. Write protection works differently: it writes a two-line script to
' diskReadOnlyFileName or diskRestoreFileName and runs the program named by DiskPartFileName()
' from the system directory, waiting for it to finish. Several saves end by asking whether to
' restart Explorer.
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Management
Imports W10MPCL
Imports Microsoft.Win32
Imports System.Security.AccessControl
Imports DevComponents.AdvTree

Partial Public Class frmSecurityDriveProgram
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each node gets column 0 for the path, column 1 for the volume label, and then four switch
    ''' cells. The stored hide settings are only applied at the end, once the whole tree exists.
    ''' </summary>
    Private Sub InitNoDrivesAndNoViewOnDrive()
        ' Every letter from C to Z gets a row whether or not a drive exists there, so
        ' hiding can be set up ahead for letters not yet mounted.
        For i As Byte = CByte(Asc("C")) To CByte(Asc("Z"))
            ' GetVolumeLabel matches this string exactly against DriveInfo.Name, so the suffix
            ' must produce that format for a label to be found. Unmounted letters simply get an
            ' empty label.
            Dim path As String = Chr(i) + DriveRootSuffix()
            Dim DriveName = GetVolumeLabel(path)
            Dim DriveIcon = MyClsIcon.GetFileFolderDefaultIcon(path, MyClsIcon.IconSize.Small)
            ' Letters with no drive behind them may yield no shell icon, so a 16-pixel placeholder
            ' keeps every row's image non-null before ToBitmap is called.
            If DriveIcon Is Nothing Then
                DriveIcon = MyClsIcon.GetSystemNullIconByDPI(16)
            End If
            Dim aNode As New Node(path)
            aNode.Image = DriveIcon.ToBitmap
            aNode.Cells.Add(New DevComponents.AdvTree.Cell(DriveName))
            ' bCell(3) holds four cells, indexes 0 to 3. Each cell hosts its own switch whose on
            ' text means show and whose off text means hide.
            Dim bCell(3) As DevComponents.AdvTree.Cell
            For j As Byte = 0 To 3
                Dim aSwitchButton As New DevComponents.DotNetBar.SwitchButtonItem
                aSwitchButton.OnText = "显示"
                aSwitchButton.OffText = "隐藏"
                aSwitchButton.ButtonHeight = 18
                aSwitchButton.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
                bCell(j) = New DevComponents.AdvTree.Cell
                bCell(j).HostedItem = aSwitchButton
                aNode.Cells.Add(bCell(j))
            Next
            SetAdvTreeNodeHeight(aNode)
            atHideDrive.Nodes.Add(aNode)
        Next
        ' This call is handed the finished tree and sets the switches from the stored settings. It
        ' must stay after the loop, or the rows it expects would not exist yet.
        objMyClsSysSecurity.GetNoDrivesOrNoViewOnDrive(atHideDrive)
    End Sub

    ''' <summary>
    ''' Returns the label of the drive whose Name equals DriveLetter, or an empty string when there
    ''' is no match. An exception anywhere in the loop also yields an empty string, for example when
    ''' reading VolumeLabel on a drive that is not ready.
    ''' </summary>
    Private Function GetVolumeLabel(DriveLetter As String) As String
        Try
            Dim CDs As DriveInfo() = DriveInfo.GetDrives()
            For Each CD As DriveInfo In CDs
                If CD.Name = DriveLetter Then
                    Return CD.VolumeLabel
                End If
            Next
        Catch ex As Exception
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Saves every row's switch states first, then offers an Explorer restart so the hidden or
    ''' shown drives take effect.
    ''' </summary>
    Private Sub btnXApplyHideDrive_Click(sender As Object, e As EventArgs) Handles btnXApplyHideDrive.Click
        objMyClsSysSecurity.SaveHideOrNoViewDrives(atHideDrive)
        RefreshSettings.AskToRestartExplorer()
    End Sub


    ''' <summary>
    ''' Lists physical disks from WMI with one node per disk: column 1 holds the joined letters,
    ''' then the model and the size. Tag holds the disk Index, which later becomes the number in the
    ''' script's select line. A failure while reading one disk skips only that disk.
    ''' </summary>
    Private Sub InitDiskWriteProtection()
        Dim disks = objWMI.InstancesOf(DiskDriveClassName())
        For Each disk As Object In disks
            Try
                Dim id As String = disk.DeviceId.ToString

                Dim diskLetter = DetectHardwares.GetLogicalDiskFromWin32_DiskDrive_ToUpper(disk.Name.ToString)
                ' The disk that carries the system partition is left out of the list, so it can
                ' never be selected for write protection.
                If diskLetter.Contains(KnownFolder.Folder_SystemPartitionWithColon) Then
                    Continue For
                End If

                Dim logicalName As String = ""
                ' Joins the letters with a comma and a space. For example, D: and E: become "D:,
                ' E:", and a disk with no letters gets an empty cell.
                For Each letter As String In diskLetter

                    If logicalName = "" Then
                        logicalName = letter
                    Else
                        logicalName += ", " + letter
                    End If
                Next

                Dim model As String = disk.Model.ToString
                ' Concatenates elements 0 and 1 of FormatBytes' result into a single display
                ' string for the size column.
                Dim size As String = FormatUnit.FormatBytes(CLng(disk.Size))(0) + FormatUnit.FormatBytes(CLng(disk.Size))(1)
                Dim dev As New Node(id)
                dev.Cells.Add(New DevComponents.AdvTree.Cell(logicalName))
                dev.Cells.Add(New DevComponents.AdvTree.Cell(model))
                dev.Cells.Add(New DevComponents.AdvTree.Cell(size))
                dev.Tag = disk.Index.ToString
                SetAdvTreeNodeHeight(dev)
                atDiskWP.Nodes.Add(dev)
            Catch ex As Exception

            End Try
        Next
        ' Syncs the two buttons with the current selection once the list is filled.
        SetControlStatusDWP()
    End Sub

    ''' <summary>
    ''' Writes the matching script, starts the program hidden with its output redirected, waits for
    ''' it to exit, then reads and discards that output. If script creation fails, Exit Try skips
    ''' the launch, but the wait cursor is still reset below.
    ''' </summary>
    Private Sub SetDiskReadOnly(DiskReadOnly As Boolean, DiskID As String)
        Try
            WaitCursor(True, Me, Nothing)
            Dim myProcess As New System.Diagnostics.Process
            myProcess.StartInfo.UseShellExecute = False
            myProcess.StartInfo.CreateNoWindow = True
            myProcess.StartInfo.RedirectStandardOutput = True
            myProcess.StartInfo.FileName = Environment.SystemDirectory + DiskPartFileName()
            If DiskReadOnly Then
                If CreateReadonlyScript(DiskID) = False Then Exit Try
                ' The script path is appended after the switch text, followed by a closing double
                ' quote.
                myProcess.StartInfo.Arguments = String.Concat(DiskPartScriptSwitch(), Me.diskReadOnlyFileName, """")
            Else
                If CreateRestoreScript(DiskID) = False Then Exit Try
                myProcess.StartInfo.Arguments = String.Concat(DiskPartScriptSwitch(), Me.diskRestoreFileName, """")
            End If

            '启动进程
            myProcess.Start()
            '等待
            myProcess.WaitForExit()
            '取得所有的执行结果
            Dim myStream As StreamReader = myProcess.StandardOutput
            Do While Not myStream.EndOfStream
                myStream.ReadLine()
            Loop
            myStream.Close()
            myProcess.Close()
        Catch ex As Exception

        End Try
        ' This line is reached after success, after an exception and after Exit Try alike, so the
        ' cursor is always restored.
        WaitCursor(False, Me, Nothing)
    End Sub

    ''' <summary>
    ''' Overwrites the script file with two lines. For DiskID "1", these are "select disk 1" and
    ''' "attributes disk set readonly". It returns False on any write error so that the caller does
    ''' not start the process.
    ''' </summary>
    Private Function CreateReadonlyScript(DiskID As String) As Boolean
        Try
            Dim sw As New StreamWriter(diskReadOnlyFileName)
            sw.WriteLine("select disk " + DiskID)
            sw.WriteLine("attributes disk set readonly")
            sw.Close()
            Return True
        Catch ex As Exception

        End Try
        Return False
    End Function

    ''' <summary>
    ''' Works like the read-only script but clears the attribute. The string Tag passed in is
    ''' converted to Integer at the call, which happens inside SetDiskReadOnly's Try.
    ''' </summary>
    Private Function CreateRestoreScript(DiskID As Integer) As Boolean
        Try
            Dim sw As New StreamWriter(diskRestoreFileName)
            sw.WriteLine("select disk " & DiskID)
            sw.WriteLine("attributes disk clear readonly")
            sw.Close()
            Return True
        Catch ex As Exception

        End Try
        Return False
    End Function

    ''' <summary>
    ''' SelectedNode is not checked for Nothing here, because SetControlStatusDWP only enables this
    ''' button while a node is selected. Column 1 holds the disk's letters, and if they contain the
    ''' marker, a notice is shown after the change.
    ''' </summary>
    Private Sub btnXEnableDiskWriteProtecion_Click(sender As Object, e As EventArgs) Handles btnXEnableDiskWriteProtecion.Click
        SetDiskReadOnly(True, atDiskWP.SelectedNode.Tag.ToString)
        If atDiskWP.SelectedNode.Cells(1).Text.Contains(NoticeDriveMarker()) Then
            ShowHelpTip.ToastNotification(Me, WriteProtectionNotice(), 5000, DevComponents.DotNetBar.eToastPosition.MiddleCenter)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the enable handler but clears the read-only attribute. It relies on the same
    ''' selection guard and shows the same notice.
    ''' </summary>
    Private Sub btnXRestore_Click(sender As Object, e As EventArgs) Handles btnXRestoreDiskWriteProtection.Click
        SetDiskReadOnly(False, atDiskWP.SelectedNode.Tag.ToString)
        If atDiskWP.SelectedNode.Cells(1).Text.Contains(NoticeDriveMarker()) Then
            ShowHelpTip.ToastNotification(Me, WriteProtectionNotice(), 5000, DevComponents.DotNetBar.eToastPosition.MiddleCenter)
        End If
    End Sub

    Private Sub atDiskWP_SelectionChanged(sender As Object, e As EventArgs) Handles atDiskWP.SelectedIndexChanged
        SetControlStatusDWP()
    End Sub

    ''' <summary>
    ''' Both write-protection buttons depend on the same condition, so they are always enabled or
    ''' disabled together.
    ''' </summary>
    Private Sub SetControlStatusDWP()
        If atDiskWP.SelectedNode IsNot Nothing Then
            btnXEnableDiskWriteProtecion.Enabled = True
            btnXRestoreDiskWriteProtection.Enabled = True
        Else
            btnXEnableDiskWriteProtecion.Enabled = False
            btnXRestoreDiskWriteProtection.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each combo box is tied to one device class ID. The four plain check boxes are read straight
    ''' from objMyClsSysSecurity properties.
    ''' </summary>
    Private Sub initRemovableStorage()
        With objMyClsSysSecurity
            cbbDeny_All.Checked = .Deny_All
            Call AddCheckedComboBoxItem(cbcbCDDVD, "{53f56308-b6bf-11d0-94f2-00a0c91efb8b}")
            Call AddCheckedComboBoxItem(cbcbRemovable, "{53f5630d-b6bf-11d0-94f2-00a0c91efb8b}")
            Call AddCheckedComboBoxItem(cbcbWPD, "{6AC27878-A6FA-4155-BA85-F98F491D4F33}")
            cbDenyRemovableDevices.Checked = .DenyRemovableDevices
            cbDisableUSBSTOR.Checked = .DisableUSBSTOR
            cbDisableOnSoftRemove.Checked = .DisableOnSoftRemove
            cbDisableRemovableDriveIndexing.Checked = .DisableRemovableDriveIndexing
        End With
    End Sub

    ''' <summary>
    ''' The combo's Tag stores the class ID, and each of the three items' Tag stores a registry
    ''' value name. The Checked state comes from ReadRegistry under HKLM using that class ID and
    ''' value name. An exception stops any remaining items from being added.
    ''' </summary>
    Private Sub AddCheckedComboBoxItem(CheckBoxComboBoxName As PresentationControls.CheckBoxComboBox, ClassID As String)

        Try
            CheckBoxComboBoxName.CheckBoxProperties.AutoEllipsis = True
            CheckBoxComboBoxName.Tag = ClassID
            With objMyClsSysSecurity
                Dim a = CheckBoxComboBoxName.Items.Add(FirstPermissionText())
                CheckBoxComboBoxName.CheckBoxItems(a).Tag = FirstPermissionValueName()
                CheckBoxComboBoxName.CheckBoxItems(a).Checked = .ReadRegistry(Registry.LocalMachine, ClassID, FirstPermissionValueName())

                Dim b = CheckBoxComboBoxName.Items.Add(SecondPermissionText())
                CheckBoxComboBoxName.CheckBoxItems(b).Tag = SecondPermissionValueName()
                CheckBoxComboBoxName.CheckBoxItems(b).Checked = .ReadRegistry(Registry.LocalMachine, ClassID, SecondPermissionValueName())

                Dim c = CheckBoxComboBoxName.Items.Add(ThirdPermissionText())
                CheckBoxComboBoxName.CheckBoxItems(c).Tag = ThirdPermissionValueName()
                CheckBoxComboBoxName.CheckBoxItems(c).Checked = .ReadRegistry(Registry.LocalMachine, ClassID, ThirdPermissionValueName())
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deny_All is always saved. The detailed settings are only written while grbDeny_All is
    ''' enabled, which is when Deny_All is unchecked. Within that, only combos enabled by their
    ''' matching check box are saved. The WPD combo is saved a second time with an extra argument.
    ''' </summary>
    Private Sub btnXSaveRemovableStorage_Click(sender As Object, e As EventArgs) Handles btnXSaveRemovableStorage.Click
        'CheckBox
        With objMyClsSysSecurity
            .Deny_All = cbbDeny_All.Checked
            'CheckBoxComboBox
            If grbDeny_All.Enabled Then
                For Each ctrl As Control In grpRestrictAccessRemovable.Controls
                    If TypeOf ctrl Is PresentationControls.CheckBoxComboBox Then
                        If ctrl.Enabled Then
                            Call SavePermission(DirectCast(ctrl, PresentationControls.CheckBoxComboBox), "")
                            If ctrl Is cbcbWPD Then
                                Call SavePermission(DirectCast(ctrl, PresentationControls.CheckBoxComboBox), "03 00 00 00")
                            End If
                        End If
                    End If
                Next
                .DenyRemovableDevices = Me.cbDenyRemovableDevices.Checked
                .DisableUSBSTOR = Me.cbDisableUSBSTOR.Checked
                .DisableOnSoftRemove = Me.cbDisableOnSoftRemove.Checked
                .DisableRemovableDriveIndexing = Me.cbDisableRemovableDriveIndexing.Checked
            End If
        End With
        ShowHelpTip.ToastNotification(Me, SavedMessage(), 5000, DevComponents.DotNetBar.eToastPosition.MiddleCenter)
    End Sub

    Private Sub btnXRestoreRemovableStorage_Click(sender As Object, e As EventArgs) Handles btnXRestoreRemovableStorage.Click
        ' Once confirmed, the check boxes in stcpRSD are cleared. Then every combo in the group is
        ' enabled and emptied, and every plain check box in the group is set to checked. The save
        ' handler then writes this state, with Nothing passed for sender and e.
        If MessageBox.Show(RestoreConfirmMessage() + QuestionSuffix(), My.Application.Info.Title,
                           MessageBoxButtons.YesNo,
                           MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            UncheckAllCheckbox(stcpRSD, False)
            DeselectAllCheckBoxComboBoxs()
            btnXSaveRemovableStorage_Click(Nothing, Nothing)
        End If
    End Sub


    Private Sub chbDeny_All_CheckedChanged(sender As Object, e As EventArgs) Handles cbbDeny_All.CheckedChanged
        ' Deny_All replaces the detailed rules. Disabling the group both locks its controls and
        ' makes the save handler skip them.
        grbDeny_All.Enabled = Not cbbDeny_All.Checked
    End Sub

    Private Sub DeselectAllCheckBoxComboBoxs()
        For Each ctrl As Control In grpRestrictAccessRemovable.Controls
            If TypeOf ctrl Is PresentationControls.CheckBoxComboBox Then
                ctrl.Enabled = True
                DirectCast(ctrl, PresentationControls.CheckBoxComboBox).ClearSelection()
            ElseIf TypeOf ctrl Is CheckBox Then
                DirectCast(ctrl, CheckBox).Checked = True
            End If
        Next
    End Sub
    ''' <summary>
    ''' Three check boxes share this handler, and the sender's identity decides which combo box
    ''' follows its checked state.
    ''' </summary>
    Private Sub chkCDDVD_CheckedChanged(sender As Object, e As EventArgs) Handles cbCDDVD.CheckedChanged, cbRemovable.CheckedChanged, cbWPD.CheckedChanged
        Dim cbButn = DirectCast(sender, CheckBox)
        If cbButn Is cbCDDVD Then
            Me.cbcbCDDVD.Enabled = cbButn.Checked
        ElseIf cbButn Is cbRemovable Then
            Me.cbcbRemovable.Enabled = cbButn.Checked
        ElseIf cbButn Is cbWPD Then
            Me.cbcbWPD.Enabled = cbButn.Checked
        End If
    End Sub


    Private Sub initRestrictExe()
        objMyClsSysSecurity.GetRestrictExe(atRestrictedProgram)
    End Sub

    Private Sub btnXAddRestrictEXE_Click(sender As Object, e As EventArgs) Handles btnXAddRestrictEXE.Click
        objMyClsSysSecurity.AddRestrictExeLivItems(atRestrictedProgram, OFDExe)
    End Sub

    Private Sub btnXRemoveRestrictExe_Click(sender As Object, e As EventArgs) Handles btnXRemoveRestrictExe.Click
        ' The remove button is only enabled while a node is selected, so SelectedNode is non-null
        ' here. The button states are refreshed afterwards, because the selection is gone.
        atRestrictedProgram.SelectedNode.Remove()
        SetControlStatusRP()
    End Sub

    Private Sub btnXSaveRestrictExe_Click(sender As Object, e As EventArgs) Handles btnXSaveRestrictExe.Click
        ' A non-empty list sets DisallowRun before the list itself is saved. An empty list takes
        ' the restore path instead of saving nothing.
        If atRestrictedProgram.Nodes.Count > 0 Then
            objMyClsSysSecurity.DisallowRun = True
            objMyClsSysSecurity.SaveRestrictExe(atRestrictedProgram)
        Else
            objMyClsSysSecurity.RestoreRestrictExe()
        End If
        ShowHelpTip.ToastNotification(Me, DoneMessage() + MessageSuffix(), 5000, DevComponents.DotNetBar.eToastPosition.MiddleCenter)
    End Sub

    Private Sub atRestrictedProgram_SelectionChanged(sender As Object, e As EventArgs) Handles atRestrictedProgram.SelectedIndexChanged
        SetControlStatusRP()
    End Sub

    Private Sub SetControlStatusRP()
        If atRestrictedProgram.SelectedNode IsNot Nothing Then
            btnXRemoveRestrictExe.Enabled = True
        Else
            btnXRemoveRestrictExe.Enabled = False
        End If
    End Sub


    Private Sub initCanRun()
        objMyClsSysSecurity.GetRunExe(atProgramRun)
    End Sub

    Private Sub btnXAddRunExe_Click(sender As Object, e As EventArgs) Handles btnXAddRunExe.Click
        ' The start folder and filter are reset on each click, because OFDExe is also passed to
        ' AddRestrictExeLivItems by the blocked-program tab.
        OFDExe.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
        OFDExe.Filter = ProgramFilterText() + ExeFilterPattern()
        If OFDExe.ShowDialog = Windows.Forms.DialogResult.OK Then
            objMyClsSysSecurity.AddCanRunLivItem(atProgramRun, OFDExe.FileName)
        End If
    End Sub

    Private Sub btnXRemoveRunExe_Click(sender As Object, e As EventArgs) Handles btnXRemoveRunExe.Click
        atProgramRun.SelectedNode.Remove()
        SetControlStatusPCR()
    End Sub

    Private Sub btnXSaveRunExe_Click(sender As Object, e As EventArgs) Handles btnXSaveRunExe.Click
        ' An empty list calls RestoreAll rather than saving an empty allow list. Both paths end by
        ' offering an Explorer restart.
        If atProgramRun.Nodes.Count > 0 Then
            objMyClsSysSecurity.SaveRunExe(atProgramRun)
        Else
            objMyClsSysSecurity.RestoreAll()
        End If
        RefreshSettings.AskToRestartExplorer()
    End Sub

    Private Sub atProgramRun_SelectionChanged(sender As Object, e As EventArgs) Handles atProgramRun.SelectedIndexChanged
        SetControlStatusPCR()
    End Sub

    Private Sub SetControlStatusPCR()
        If atProgramRun.SelectedNode IsNot Nothing Then
            btnXRemoveRunExe.Enabled = True
        Else
            btnXRemoveRunExe.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Lists only ready fixed and removable drives. Column 1 is the label, 2 the type, 3 the file
    ''' system and 4 the immunized mark. A failure on one drive skips only that drive, and DoEvents
    ''' keeps the form responsive between drives.
    ''' </summary>
    Private Sub initImmunition()
        Dim DriveList As DriveInfo() = System.IO.DriveInfo.GetDrives()
        For Each Drive As DriveInfo In DriveList
            Try
                If Drive.IsReady Then
                    If Drive.DriveType = DriveType.Fixed OrElse
                        Drive.DriveType = DriveType.Removable Then
                        Dim DriveName As String = Drive.Name
                        Dim VolumeLabel = Drive.VolumeLabel
                        Dim vType = TransferTypeName(Drive.DriveType.ToString())
                        Dim Format As String = Drive.DriveFormat
                        Dim DriveIcon = MyClsIcon.GetFileFolderDefaultIcon(DriveName, MyClsIcon.IconSize.Small)
                        If DriveIcon Is Nothing Then
                            DriveIcon = MyClsIcon.GetSystemNullIconByDPI(16)
                        End If
                        Dim aNode As New Node(DriveName)

                        aNode.Cells.Add(New DevComponents.AdvTree.Cell(VolumeLabel))
                        aNode.Cells.Add(New DevComponents.AdvTree.Cell(vType))
                        aNode.Cells.Add(New DevComponents.AdvTree.Cell(Format))

                        Dim ImmunizedCell As New DevComponents.AdvTree.Cell
                        ' The mark is shown only when autorun.inf exists as a directory, not as a
                        ' file.
                        If System.IO.Directory.Exists(Path.Combine(DriveName, "autorun.inf")) Then
                            ImmunizedCell.Images.Image = MyClsIcon.GetImageFromMyDLLByDPI(42, 16)
                        End If
                        aNode.Cells.Add(ImmunizedCell)

                        aNode.CheckBoxVisible = True
                        aNode.Image = DriveIcon.ToBitmap
                        SetAdvTreeNodeHeight(aNode)
                        atDiskImmunity.Nodes.Add(aNode)
                    End If
                End If
            Catch ex As Exception
            End Try
            Application.DoEvents()
        Next
        SetControlStatusDI()
    End Sub

    ''' <summary>
    ''' Compares the lowercased enum name, so DriveType.Fixed gives "fixed" before it is checked
    ''' against FixedTypeKey(). An empty value or any other type returns the unknown name.
    ''' </summary>
    Private Function TransferTypeName(OriginalType As String) As String
        If OriginalType <> "" Then
            If OriginalType.ToLower = FixedTypeKey() Then
                Return FixedTypeName()
            ElseIf OriginalType.ToLower = RemovableTypeKey() Then
                Return RemovableTypeName()
            End If
        End If
        Return UnknownTypeName()
    End Function

    ''' <summary>
    ''' Immunizes every checked drive, deciding NTFS from the file system in column 3. The list is
    ''' then cleared and rebuilt so the immunized marks reflect the result, which also drops all
    ''' check marks.
    ''' </summary>
    Private Sub btnXImmunize_Click(sender As Object, e As EventArgs) Handles btnXImmunize.Click
        WaitCursor(True, Me, sender)
        For Each Node As Node In atDiskImmunity.Nodes
            If Node.Checked Then
                Dim DriveLetter = Node.Text
                Dim IsNTFS As Boolean
                If Node.Cells(3).Text.Trim.ToLower = NtfsFormatName() Then
                    IsNTFS = True
                Else
                    IsNTFS = False
                End If
                SetDriveAutorun(DriveLetter, IsNTFS)
            End If
        Next
        atDiskImmunity.Nodes.Clear()
        initImmunition()
        WaitCursor(False, Me, sender)
        ShowHelpTip.ToastNotification(Me, DoneMessage() + MessageSuffix(), 5000, DevComponents.DotNetBar.eToastPosition.MiddleCenter)
    End Sub

    ''' <summary>
    ''' An existing autorun.inf file is deleted first. If deletion fails, the error is shown and
    ''' this drive is left unchanged. For non-NTFS drives, the user is offered a conversion before
    ''' the autorun folder is created and its permissions are set.
    ''' </summary>
    Private Sub SetDriveAutorun(DriveLetter As String, IsNTFS As Boolean)
        Dim filename As String = Path.Combine(DriveLetter, "autorun.inf")
        If System.IO.File.Exists(filename) Then
            Try
                IO.File.Delete(filename)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
        End If
        If IsNTFS = False Then
            If MessageBox.Show(ConvertToNtfsQuestion(), My.Application.Info.Title,
                               MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ConvertToNTFS(DriveLetter)
            End If
        End If
        CreateAutorunFolderAndDenyPermission(DriveLetter, IsNTFS)
    End Sub


End Class
