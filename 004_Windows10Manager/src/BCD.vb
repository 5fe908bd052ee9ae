' Reads and changes the Windows boot configuration by running bcdedit.exe from the system
' directory as a hidden child process. ReadContentFromBcdEdit parses bcdedit's text output by
' matching its Chinese key words literally. It adds one tree node per boot entry, each with a
' hosted set-default button and a boot-style combo box. The shared BootParameter fields carry each
' entry's values from ReadWindowsBootLoader to that node and are cleared afterwards. The other
' methods each build one bcdedit command line from entry identifiers and run it, waiting up to
' ProcessWaitMS per run; the create methods restart one Process several times, feeding the
' identifier printed by the first run into the rest.
Imports System.IO
Imports W10MPCL

Module BCD
    ''' <summary>
    ''' Module-wide Boot instance; because it is Public in a module, the rest of the project can
    ''' reach it by name.
    ''' </summary>
    Public objBoot As New Boot

    Public Class Boot
        ''' <summary>
        ''' Form whose HostedButtonXClickEvent handles every set-default button. It must be assigned
        ''' before ReadContentFromBcdEdit runs, because each handler is bound to this instance.
        ''' </summary>
        Public Shared objFrmBCD As frmBCD
        Private BcdeditFile As String = Environment.SystemDirectory & "\bcdedit.exe"
        ''' <summary>
        ''' Shared scratch fields that ReadWindowsBootLoader fills line by line for the entry being
        ''' read. ReadContentFromBcdEdit copies them into a node and then clears them, so the next
        ''' entry starts from empty values.
        ''' </summary>
        Private Class BootParameter
            Public Shared identifier As String
            Public Shared description As String
            Public Shared device As String
            Public Shared path As String
            Public Shared bootmenupolicy As String
        End Class

        ''' <summary>
        ''' Boot menu timeout in seconds. It is 30 until ReadContentFromBcdEdit reads the boot
        ''' manager's timeout line.
        ''' </summary>
        Public Timeout As Integer = 30
        ''' <summary>
        ''' Upper bound each command waits for bcdedit to exit. After 10 seconds the method carries
        ''' on regardless, and no exit code is ever checked.
        ''' </summary>
        Private Const ProcessWaitMS As Integer = 10000

        ''' <summary>
        ''' Texts used in this order: combo item 0, combo item 1, and the set-default button
        ''' caption.
        ''' </summary>
        Dim str1 As String = "以前使用的 Windows 版本"
        Dim str2 As String = "在 30 秒后自动这样开始 Windows 10"
        Dim str3 As String = "设置为默认"

        ''' <summary>
        ''' Each text is passed once per instance to MultiLanguage.StringUpdateLangText with its own
        ''' ID, before any combo box or button is built from them.
        ''' </summary>
        Sub New()
            MultiLanguage.StringUpdateLangText(str1, 93)
            MultiLanguage.StringUpdateLangText(str2, 94)
            MultiLanguage.StringUpdateLangText(str3, 2059)
        End Sub

        ''' <summary>
        ''' Runs bcdedit with no arguments and walks its output section by section. A header
        ''' containing the boot manager name followed by a dash rule opens the manager block, which
        ''' yields the default identifier and Timeout. The same header followed by any other line is
        ''' treated as an entry whose key lines run until a blank line. The manager block must come
        ''' first for the default comparison to work. Any exception, such as a non-numeric timeout,
        ''' ends the read silently and keeps the nodes already added.
        ''' </summary>
        Public Sub ReadContentFromBcdEdit(AdvTreeName As DevComponents.AdvTree.AdvTree)
            Dim strDescription As String = ""
            Dim strDevice As String = ""
            Dim strIdentifier As String = ""
            Dim strOS As String = ""
            Dim strAliasOS As String = ""
            Dim strCurrentDefaultIdentifier As String = ""
            Dim strBootMenuPolicy As String = ""
            Dim strPath As String = ""
            Try
                Dim pro As New Process
                ' Output is redirected and read until EndOfStream, which is what waits for bcdedit
                ' to finish; no WaitForExit is used here.
                pro.StartInfo.UseShellExecute = False
                pro.StartInfo.RedirectStandardOutput = True
                pro.StartInfo.CreateNoWindow = True
                pro.StartInfo.FileName = BcdeditFile
                pro.Start()
                Dim StreamReader As StreamReader = pro.StandardOutput
                If StreamReader IsNot Nothing Then
                    While StreamReader.EndOfStream = False
                        Dim strResult As String = StreamReader.ReadLine()
                        If strResult.Contains("Windows 启动管理器") Then
                            ' Trimmed so that the dash rule and the key words match without
                            ' leading spaces.
                            strResult = StreamReader.ReadLine.Trim()
                            If strResult.Contains("--------") Then
                                '当前已经读到Windows启动管理器分区，开始记录信息
                                While strResult <> ""
                                    ' The loop ends on the blank line after the block, or at end
                                    ' of output, because VB treats a Nothing line as equal to an
                                    ' empty string.
                                    If strResult.StartsWith("默认") Then
                                        ' The value kept is "{" plus the rest of the line, e.g.
                                        ' "默认  {abc}" gives "{abc}".
                                        Dim arrIdentifier() As String = strResult.Split("{"c)
                                        If arrIdentifier.Length > 1 Then
                                            strCurrentDefaultIdentifier = "{" & arrIdentifier(1).Trim
                                        End If
                                        'Generally "{current}"
                                    ElseIf strResult.StartsWith("超时") Then
                                        ' E.g. "超时  30" leaves "30", so Timeout becomes 30. Text
                                        ' that is not a number throws, and the outer Catch ends
                                        ' the whole read.
                                        Timeout = CInt(strResult.Replace("超时", "").Trim)
                                    End If
                                    strResult = StreamReader.ReadLine()
                                End While
                            Else
                                ' The line after the header is taken as the entry's first line,
                                ' and its braced part becomes the identifier; e.g. a line ending
                                ' in "{current}" gives "{current}".
                                Dim arrIdentifier() As String = strResult.Split("{"c)
                                If arrIdentifier.Length > 1 Then
                                    BootParameter.identifier = "{" & arrIdentifier(1).Trim
                                End If

                                ' The first line is parsed too, then each following line, trimmed,
                                ' until the blank line that ends the entry.
                                While strResult <> "" '开始循环读取
                                    ReadWindowsBootLoader(strResult.Trim)
                                    strResult = StreamReader.ReadLine()
                                End While

                                strIdentifier = BootParameter.identifier
                                strDescription = BootParameter.description
                                strDevice = BootParameter.device
                                strPath = BootParameter.path
                                strBootMenuPolicy = BootParameter.bootmenupolicy
                                ' The version is looked up from the device value alone, before the
                                ' path is appended below. With no device, the version is marked
                                ' unknown.
                                If strDevice <> "" Then strOS = DetectWindowsVersion.GetWinVersionFromFile(strDevice)
                                If strOS = "" Then strOS = "未知"
                                ' Maps version numbers to display names. "6.4" and "10.0" both
                                ' show as Windows 10, unknown stays unknown, and any other version
                                ' gets an empty name.
                                Select Case strOS
                                    Case "5.1"
                                        strAliasOS = "Windows XP"
                                    Case "6.0"
                                        strAliasOS = "Windows Vista"
                                    Case "6.1"
                                        strAliasOS = "Windows 7"
                                    Case "6.2"
                                        strAliasOS = "Windows 8"
                                    Case "6.3"
                                        strAliasOS = "Windows 8.1"
                                    Case "6.4"
                                        strAliasOS = "Windows 10"
                                    Case "10.0"
                                        strAliasOS = "Windows 10"
                                    Case "未知"
                                        strAliasOS = "未知"
                                    Case Else
                                        strAliasOS = ""
                                End Select

                                ' The shown device is partition plus path; e.g. device "C:" and
                                ' path "\Windows\system32\winload.efi" give
                                ' "C:\Windows\system32\winload.efi".
                                strDevice &= strPath

                                ' Cells are added in a fixed order. The two Nothing cells are
                                ' placeholders that later host the button (index 2) and the combo
                                ' box (index 4), so inserting a cell would shift those indices.
                                Dim BootNode As New DevComponents.AdvTree.Node(strDescription)
                                With BootNode
                                    .Cells.Add(New DevComponents.AdvTree.Cell(strDevice))
                                    .Cells.Add(New DevComponents.AdvTree.Cell(Nothing))
                                    .Cells.Add(New DevComponents.AdvTree.Cell(strIdentifier))
                                    .Cells.Add(New DevComponents.AdvTree.Cell(Nothing))
                                    .Cells.Add(New DevComponents.AdvTree.Cell(strOS))
                                    .Cells.Add(New DevComponents.AdvTree.Cell(strAliasOS))
                                End With
                                Dim objButtonX As New DevComponents.DotNetBar.ButtonX
                                objButtonX.Text = str3
                                objButtonX.AutoSize = True

                                ' Only the entry whose identifier equals the manager's default is
                                ' tagged as default and gets a disabled button. If no default line
                                ' was read, the empty string matches only an entry with no
                                ' identifier.
                                If strIdentifier = strCurrentDefaultIdentifier Then
                                    BootNode.Tag = EnumBootMode.defaultboot.ToString
                                    objButtonX.Enabled = False
                                Else
                                    BootNode.Tag = EnumBootMode.otherboot.ToString
                                    objButtonX.Enabled = True
                                End If
                                ' The click is bound to the form instance in objFrmBCD at this
                                ' moment; replacing that field later does not rebind existing
                                ' buttons.
                                AddHandler objButtonX.Click, AddressOf objFrmBCD.HostedButtonXClickEvent
                                BootNode.Cells(2).HostedControl = objButtonX

                                Dim objComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx = CType(CreateNewComboBox(), DevComponents.DotNetBar.Controls.ComboBoxEx)
                                ' Invariant culture makes "6.1" parse as 6.1 whatever the user's
                                ' decimal separator is. An unknown version stays 0.
                                Dim sngOS As Single
                                Single.TryParse(strOS, Globalization.NumberStyles.Float, Globalization.NumberFormatInfo.InvariantInfo, sngOS)
                                ' Index 0 (GUI) needs a bootmenupolicy containing "Standard" and a
                                ' version above 6.1. E.g. Standard with "10.0" selects 0, while
                                ' Standard with "6.1" or an unknown version (parsed as 0) selects
                                ' 1.
                                If strBootMenuPolicy <> "" AndAlso strBootMenuPolicy.Contains("Standard") AndAlso sngOS > 6.1 Then 'GUI Boot
                                    objComboBox.SelectedIndex = 0
                                Else 'Legacy Boot
                                    objComboBox.SelectedIndex = 1
                                End If
                                ' The boot style can be changed only on the default entry, and
                                ' only for versions above 6.1.
                                If Convert.ToString(BootNode.Tag) = EnumBootMode.defaultboot.ToString AndAlso sngOS > 6.1 Then
                                    objComboBox.Enabled = True
                                Else
                                    objComboBox.Enabled = False
                                End If
                                BootNode.Cells(4).HostedControl = objComboBox
                                DPI.SetAdvTreeNodeHeight(BootNode)
                                AdvTreeName.Nodes.Add(BootNode)
                                ' Locals and shared fields are cleared so that the next entry's
                                ' node cannot show this entry's values.
                                strDescription = ""
                                strDevice = ""
                                strIdentifier = ""
                                strOS = ""
                                strAliasOS = ""
                                strBootMenuPolicy = ""
                                strPath = ""
                                BootParameter.identifier = ""
                                BootParameter.bootmenupolicy = ""
                                BootParameter.description = ""
                                BootParameter.device = ""
                                BootParameter.path = ""
                            End If
                        End If
                    End While
                    StreamReader.Close()
                End If
                pro.Close()
            Catch ex As Exception

            End Try
        End Sub
        ''' <summary>
        ''' Builds a new drop-down-only combo box for each node. Item order matters, because
        ''' ReadContentFromBcdEdit selects index 0 for GUI boot and index 1 for legacy boot.
        ''' </summary>
        Private Function CreateNewComboBox() As ComboBox
            Dim ComboBox As New DevComponents.DotNetBar.Controls.ComboBoxEx With {
                .DropDownStyle = ComboBoxStyle.DropDownList,
                .FlatStyle = FlatStyle.Standard
            }
            ComboBox.Items.Add(str1)
            ComboBox.Items.Add(str2)
            Return ComboBox
        End Function

        ''' <summary>
        ''' Stores one trimmed entry line into BootParameter by its leading key word and ignores
        ''' lines with any other key word. Description, path and bootmenupolicy keep the rest of the
        ''' line after the key word. Device keeps only the text between the first and second "=",
        ''' e.g. "设备 partition=D:" gives "D:".
        ''' </summary>
        Private Sub ReadWindowsBootLoader(line As String)
            If line.StartsWith("描述") Then
                BootParameter.description = line.Replace("描述", "").Trim
            ElseIf line.StartsWith("设备") Then
                Dim arrPartition() As String = line.Split("="c)
                If arrPartition.Length > 1 Then
                    BootParameter.device = arrPartition(1).Trim()
                End If

                'All three lines above are used to get partition / Partition data was stored in device property
            ElseIf line.StartsWith("路径") Then
                BootParameter.path = line.Replace("路径", "").Trim
            ElseIf line.StartsWith("bootmenupolicy") Then
                BootParameter.bootmenupolicy = line.Replace("bootmenupolicy", "").Trim
            End If
        End Sub

        ''' <summary>
        ''' Sets an entry's description. Double quotes are removed from the text so it stays a
        ''' single quoted argument, e.g. say "x" becomes say x.
        ''' </summary>
        Public Sub SetDescription(ID As String, Description As String)
            Try
                Dim pro As New Process
                pro.StartInfo.UseShellExecute = False
                pro.StartInfo.CreateNoWindow = True
                pro.StartInfo.FileName = BcdeditFile
                pro.StartInfo.Arguments = "/set " & ID & " description """ & Replace(Description, """", "") & """"
                pro.Start()
                pro.WaitForExit(ProcessWaitMS)
            Catch ex As Exception
                Debug.Print(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' ID is inserted into the command line as-is, without quotes.
        ''' </summary>
        Public Sub SetDefault(ID As String)
            Try
                Dim pro As New Process
                With pro.StartInfo
                    .UseShellExecute = False
                    .CreateNoWindow = True
                    .FileName = BcdeditFile
                    .Arguments = "/default " & ID
                End With
                pro.Start()
                pro.WaitForExit(ProcessWaitMS)
            Catch ex As Exception
                Debug.Print(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' IDOrder is passed through unchanged, so the caller supplies the full space-separated
        ''' identifier list in the wanted order.
        ''' </summary>
        Public Sub SetDisplayOrder(IDOrder As String)
            Try
                Dim pro As New Process
                With pro.StartInfo
                    .UseShellExecute = False
                    .CreateNoWindow = True
                    .FileName = BcdeditFile
                    .Arguments = "/displayorder " & IDOrder
                End With
                pro.Start()
                pro.WaitForExit(ProcessWaitMS)
            Catch ex As Exception
                Debug.Print(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Removes the entry with this identifier by passing it to bcdedit /delete.
        ''' </summary>
        Public Sub Delete(ID As String)
            Try
                Dim pro As New Process
                With pro.StartInfo
                    .UseShellExecute = False
                    .CreateNoWindow = True
                    .FileName = BcdeditFile
                    .Arguments = "/delete " & ID
                End With
                pro.Start()
                pro.WaitForExit(ProcessWaitMS)
            Catch ex As Exception
                Debug.Print(ex.Message)
            End Try
        End Sub
        ''' <summary>
        ''' The integer is written in decimal as bcdedit's timeout argument, e.g. 5 gives "/timeout
        ''' 5".
        ''' </summary>
        Public Sub SetTimeout(intTimeout As Integer)
            Try
                Dim pro As New Process
                With pro.StartInfo
                    .UseShellExecute = False
                    .CreateNoWindow = True
                    .FileName = BcdeditFile
                    .Arguments = "/timeout " & CStr(intTimeout)
                End With
                pro.Start()
                pro.WaitForExit(ProcessWaitMS)
            Catch ex As Exception
                Debug.Print(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Partition is appended after "partition=" exactly as given, e.g. "D:".
        ''' </summary>
        Public Sub SetPartition(ID As String, Partition As String)
            Try
                Dim pro As New Process()
                pro.StartInfo.UseShellExecute = False
                pro.StartInfo.CreateNoWindow = True
                pro.StartInfo.FileName = BcdeditFile
                pro.StartInfo.Arguments = "/set " & ID & " device partition=" & Partition
                pro.Start()
                pro.WaitForExit(ProcessWaitMS)
            Catch ex As Exception
                Debug.Print(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Creates a boot-sector entry that loads \ntldr from the given partition and appends it to
        ''' the menu. One Process is restarted with new Arguments for each step, so every later step
        ''' depends on the identifier parsed from the first step's output.
        ''' </summary>
        Public Sub CreateXPEntry(Caption As String, PartitionWithColon As String)
            Try
                Dim pro As New Process()
                pro.StartInfo.UseShellExecute = False
                pro.StartInfo.CreateNoWindow = True
                pro.StartInfo.RedirectStandardOutput = True
                pro.StartInfo.FileName = BcdeditFile
                pro.StartInfo.Arguments = "/create /d """ & Replace(Caption, """", "") & """ /application bootsector"
                pro.Start()
                ' The new entry's identifier is the braced one bcdedit prints; without one the
                ' Split below throws and no further settings are made.
                Dim strResult As String = pro.StandardOutput.ReadToEnd()
                pro.WaitForExit(ProcessWaitMS)
                ' E.g. output containing "{1a2b}" gives "{1a2b}"; only the first braced text in
                ' the output is used.
                Dim strNewID As String = "{" & strResult.Split("{"c)(1).Split("}"c)(0) & "}"

                pro.StartInfo.Arguments = "/set " & strNewID & " device partition=" & PartitionWithColon
                pro.Start()
                pro.WaitForExit(ProcessWaitMS)

                pro.StartInfo.Arguments = "/set " & strNewID & " path \ntldr"
                pro.Start()
                pro.WaitForExit(ProcessWaitMS)

                ' /addlast puts the new entry at the end of the display order and leaves the other
                ' entries in place.
                pro.StartInfo.Arguments = "/displayorder " & strNewID & " /addlast"
                pro.Start()
                pro.WaitForExit(ProcessWaitMS)
            Catch ex As Exception
                Debug.Print(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Creates an osloader entry for a Windows install on the given partition: device, loader
        ''' path, osdevice and systemroot \Windows, then appends it to the display order. Unlike
        ''' CreateXPEntry, it scans every output line and keeps the last braced identifier; if it
        ''' finds none, no further command runs.
        ''' </summary>
        Public Sub CreateVistaEntry(Caption As String, PartitionWithColon As String)
            Try
                Dim pro As New Process
                pro.StartInfo.UseShellExecute = False
                pro.StartInfo.RedirectStandardOutput = True
                pro.StartInfo.CreateNoWindow = True
                pro.StartInfo.FileName = BcdeditFile
                pro.StartInfo.Arguments = "/create /d """ & Replace(Caption, """", "") & """ /application osloader"
                pro.Start()
                pro.WaitForExit()
                Dim sr As StreamReader = pro.StandardOutput
                If sr IsNot Nothing Then
                    Dim strResult As String
                    Dim strDefaultID As String = ""
                    While sr.EndOfStream = False
                        strResult = sr.ReadLine()
                        If strResult.Contains("{") AndAlso strResult.Contains("}") Then
                            strDefaultID = "{" & strResult.Split("{"c)(1).Split("}"c)(0) & "}"
                        End If
                    End While
                    If strDefaultID <> "" Then
                        pro.StartInfo.Arguments = "/set " & strDefaultID & " device partition=" & PartitionWithColon
                        pro.Start()
                        pro.WaitForExit(ProcessWaitMS)
                        ' The loader file follows the firmware type: winload.exe when the BIOS is
                        ' not UEFI, winload.efi when it is.
                        If DetectHardwares.BIOSIsUEFI() = False Then
                            pro.StartInfo.Arguments = "/set " & strDefaultID & " path \windows\system32\winload.exe"
                        Else
                            pro.StartInfo.Arguments = "/set " & strDefaultID & " path \windows\system32\winload.efi"
                        End If
                        pro.Start()
                        pro.WaitForExit(ProcessWaitMS)

                        pro.StartInfo.Arguments = "/set " & strDefaultID & " osdevice partition=" & PartitionWithColon
                        pro.Start()
                        pro.WaitForExit(ProcessWaitMS)
                        pro.StartInfo.Arguments = "/set " & strDefaultID & " systemroot \Windows"
                        pro.Start()
                        pro.WaitForExit(ProcessWaitMS)
                        pro.StartInfo.Arguments = "/displayorder " & strDefaultID & " /addlast"
                        pro.Start()
                        pro.WaitForExit(ProcessWaitMS)
                    End If
                    sr.Close()
                End If
            Catch ex As Exception
                Debug.Print(ex.Message)
            End Try
        End Sub
        ''' <summary>
        ''' Returns the volume label of a drive given as e.g. "C:" by matching "c:\" against drive
        ''' names case-insensitively. No match, or any exception, returns an empty string.
        ''' </summary>
        Public Function GetVolumeLabel(Partition As String) As String
            Try
                Dim drive As IO.DriveInfo
                Dim arrDrive() As IO.DriveInfo
                arrDrive = IO.DriveInfo.GetDrives()
                For Each drive In arrDrive
                    If Partition.ToLower & "\" = drive.Name.ToLower Then
                        Return drive.VolumeLabel
                    End If
                    ' DoEvents runs once per drive checked, so the UI keeps handling messages
                    ' while drives are queried.
                    Application.DoEvents()
                Next
            Catch
            End Try
            Return ""
        End Function

        ''' <summary>
        ''' True sets bootmenupolicy to Standard; False deletes the value instead of setting a
        ''' different one.
        ''' </summary>
        Public Sub SetBootMenuPolicy(ID As String, EnableGUIBoot As Boolean)
            Try
                Dim pro As New Process()
                pro.StartInfo.UseShellExecute = False
                pro.StartInfo.CreateNoWindow = True
                pro.StartInfo.FileName = BcdeditFile
                If EnableGUIBoot = True Then
                    pro.StartInfo.Arguments = "/set " & ID & " bootmenupolicy Standard"
                Else
                    pro.StartInfo.Arguments = "/deletevalue " & ID & " bootmenupolicy"
                End If
                pro.Start()
                pro.WaitForExit(ProcessWaitMS)
            Catch ex As Exception
                Debug.Print(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Exports the store to the file. Success is judged only by the file existing after the
        ''' wait, since bcdedit's exit code is not read.
        ''' </summary>
        Public Function BackupBoot(BackupFileName As String) As Boolean
            Try
                Dim pro As New Process
                With pro.StartInfo
                    .UseShellExecute = False
                    .CreateNoWindow = True
                    .FileName = BcdeditFile
                    .Arguments = "/export """ & BackupFileName & """"
                End With
                pro.Start()
                pro.WaitForExit(ProcessWaitMS)
                Return IO.File.Exists(BackupFileName)
            Catch ex As Exception
                Debug.Print(ex.Message)
            End Try
            Return False
        End Function
        ''' <summary>
        ''' True means only that bcdedit started and the wait returned; the import's result is not
        ''' checked. False comes only from an exception.
        ''' </summary>
        Public Function RestoreBoot(BackupFileName As String) As Boolean
            Try
                Dim pro As New Process
                With pro.StartInfo
                    .UseShellExecute = False
                    .CreateNoWindow = True
                    .FileName = BcdeditFile
                    .Arguments = "/import """ & BackupFileName & """"
                End With
                pro.Start()
                pro.WaitForExit(ProcessWaitMS)
                Return True
            Catch ex As Exception
                Debug.Print(ex.Message)
            End Try
            Return False
        End Function

    End Class
    ''' <summary>
    ''' The names of these values, as text, are stored in each tree node's Tag and compared with
    ''' Convert.ToString.
    ''' </summary>
    Public Enum EnumBootMode
        defaultboot
        otherboot
    End Enum
End Module
