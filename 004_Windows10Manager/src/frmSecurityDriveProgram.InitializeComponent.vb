Partial Public Class frmSecurityDriveProgram
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSecurityDriveProgram))
        Dim CheckBoxProperties1 As PresentationControls.CheckBoxProperties = New PresentationControls.CheckBoxProperties()
        Dim CheckBoxProperties2 As PresentationControls.CheckBoxProperties = New PresentationControls.CheckBoxProperties()
        Dim CheckBoxProperties3 As PresentationControls.CheckBoxProperties = New PresentationControls.CheckBoxProperties()
        Me.BalloonTip1 = New DevComponents.DotNetBar.BalloonTip()
        Me.cbDenyRemovableDevices = New System.Windows.Forms.CheckBox()
        Me.cbDisableRemovableDriveIndexing = New System.Windows.Forms.CheckBox()
        Me.cbCDDVD = New System.Windows.Forms.CheckBox()
        Me.cbRemovable = New System.Windows.Forms.CheckBox()
        Me.cbWPD = New System.Windows.Forms.CheckBox()
        Me.cbDisableOnSoftRemove = New System.Windows.Forms.CheckBox()
        Me.cbDisableUSBSTOR = New System.Windows.Forms.CheckBox()
        Me.OFDExe = New System.Windows.Forms.OpenFileDialog()
        Me.btnXCancel = New DevComponents.DotNetBar.ButtonX()
        Me.Node1 = New DevComponents.AdvTree.Node()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.stcpRSD = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.cbbDeny_All = New System.Windows.Forms.CheckBox()
        Me.btnXRestoreRemovableStorage = New DevComponents.DotNetBar.ButtonX()
        Me.grbDeny_All = New System.Windows.Forms.GroupBox()
        Me.grpRestrictAccessRemovable = New System.Windows.Forms.GroupBox()
        Me.cbcbWPD = New PresentationControls.CheckBoxComboBox()
        Me.cbcbRemovable = New PresentationControls.CheckBoxComboBox()
        Me.cbcbCDDVD = New PresentationControls.CheckBoxComboBox()
        Me.btnXSaveRemovableStorage = New DevComponents.DotNetBar.ButtonX()
        Me.stiRSD = New DevComponents.DotNetBar.SuperTabItem()
        Me.stcpHideDrives = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pbDiskWriteProtection = New System.Windows.Forms.PictureBox()
        Me.gbDiskWriteProtection = New System.Windows.Forms.GroupBox()
        Me.atDiskWP = New DevComponents.AdvTree.AdvTree()
        Me.chDiskName = New DevComponents.AdvTree.ColumnHeader()
        Me.chDiskPartition = New DevComponents.AdvTree.ColumnHeader()
        Me.chDiskType = New DevComponents.AdvTree.ColumnHeader()
        Me.chDiskSize = New DevComponents.AdvTree.ColumnHeader()
        Me.NodeConnector2 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle2 = New DevComponents.DotNetBar.ElementStyle()
        Me.ElementStyle3 = New DevComponents.DotNetBar.ElementStyle()
        Me.btnXEnableDiskWriteProtecion = New DevComponents.DotNetBar.ButtonX()
        Me.btnXRestoreDiskWriteProtection = New DevComponents.DotNetBar.ButtonX()
        Me.pbHideRestrictDriveHelp = New System.Windows.Forms.PictureBox()
        Me.gbHideDrive = New System.Windows.Forms.GroupBox()
        Me.atHideDrive = New DevComponents.AdvTree.AdvTree()
        Me.chHiddenLetter = New DevComponents.AdvTree.ColumnHeader()
        Me.chHiddenVolume = New DevComponents.AdvTree.ColumnHeader()
        Me.chHiddenCU = New DevComponents.AdvTree.ColumnHeader()
        Me.chRestrictedCU = New DevComponents.AdvTree.ColumnHeader()
        Me.chHiddenAU = New DevComponents.AdvTree.ColumnHeader()
        Me.chRestrictedAU = New DevComponents.AdvTree.ColumnHeader()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.btnXApplyHideDrive = New DevComponents.DotNetBar.ButtonX()
        Me.stiHideDrives = New DevComponents.DotNetBar.SuperTabItem()
        Me.stcpDiskImmunity = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.btnXSystemAutoPlay = New DevComponents.DotNetBar.ButtonX()
        Me.atDiskImmunity = New DevComponents.AdvTree.AdvTree()
        Me.chDIName = New DevComponents.AdvTree.ColumnHeader()
        Me.chDIVolume = New DevComponents.AdvTree.ColumnHeader()
        Me.chDIType = New DevComponents.AdvTree.ColumnHeader()
        Me.chDIFileSystem = New DevComponents.AdvTree.ColumnHeader()
        Me.chDIImmunized = New DevComponents.AdvTree.ColumnHeader()
        Me.NodeConnector5 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle8 = New DevComponents.DotNetBar.ElementStyle()
        Me.ElementStyle9 = New DevComponents.DotNetBar.ElementStyle()
        Me.btnXImmunize = New DevComponents.DotNetBar.ButtonX()
        Me.btnXUnimmunition = New DevComponents.DotNetBar.ButtonX()
        Me.pbImmunityHelp = New System.Windows.Forms.PictureBox()
        Me.cbImmunitySelectAll = New System.Windows.Forms.CheckBox()
        Me.stiDiskImmunity = New DevComponents.DotNetBar.SuperTabItem()
        Me.stcpRestrictPrograms = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pbRestrictAppHelp = New System.Windows.Forms.PictureBox()
        Me.pbAppCanRunHelp = New System.Windows.Forms.PictureBox()
        Me.gbRestrictEXE = New System.Windows.Forms.GroupBox()
        Me.atRestrictedProgram = New DevComponents.AdvTree.AdvTree()
        Me.chRestricedProgramName = New DevComponents.AdvTree.ColumnHeader()
        Me.chRestrictedProgramPath = New DevComponents.AdvTree.ColumnHeader()
        Me.NodeConnector3 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle4 = New DevComponents.DotNetBar.ElementStyle()
        Me.ElementStyle5 = New DevComponents.DotNetBar.ElementStyle()
        Me.btnXSaveRestrictExe = New DevComponents.DotNetBar.ButtonX()
        Me.btnXRemoveRestrictExe = New DevComponents.DotNetBar.ButtonX()
        Me.btnXAddRestrictEXE = New DevComponents.DotNetBar.ButtonX()
        Me.gbRunEXE = New System.Windows.Forms.GroupBox()
        Me.atProgramRun = New DevComponents.AdvTree.AdvTree()
        Me.chProgramRunSN = New DevComponents.AdvTree.ColumnHeader()
        Me.chProgramRunName = New DevComponents.AdvTree.ColumnHeader()
        Me.NodeConnector4 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle6 = New DevComponents.DotNetBar.ElementStyle()
        Me.ElementStyle7 = New DevComponents.DotNetBar.ElementStyle()
        Me.btnXSaveRunExe = New DevComponents.DotNetBar.ButtonX()
        Me.btnXRemoveRunExe = New DevComponents.DotNetBar.ButtonX()
        Me.btnXAddRunExe = New DevComponents.DotNetBar.ButtonX()
        Me.stiRestrictProgram = New DevComponents.DotNetBar.SuperTabItem()
        Me.Panel1.SuspendLayout()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.stcpRSD.SuspendLayout()
        Me.grbDeny_All.SuspendLayout()
        Me.grpRestrictAccessRemovable.SuspendLayout()
        Me.stcpHideDrives.SuspendLayout()
        CType(Me.pbDiskWriteProtection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDiskWriteProtection.SuspendLayout()
        CType(Me.atDiskWP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbHideRestrictDriveHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbHideDrive.SuspendLayout()
        CType(Me.atHideDrive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stcpDiskImmunity.SuspendLayout()
        CType(Me.atDiskImmunity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbImmunityHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stcpRestrictPrograms.SuspendLayout()
        CType(Me.pbRestrictAppHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbAppCanRunHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbRestrictEXE.SuspendLayout()
        CType(Me.atRestrictedProgram, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbRunEXE.SuspendLayout()
        CType(Me.atProgramRun, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbDenyRemovableDevices
        '
        Me.cbDenyRemovableDevices.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbDenyRemovableDevices, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbDenyRemovableDevices, resources.GetString("cbDenyRemovableDevices.BalloonText"))
        Me.cbDenyRemovableDevices.Location = New System.Drawing.Point(19, 186)
        Me.cbDenyRemovableDevices.Name = "cbDenyRemovableDevices"
        Me.cbDenyRemovableDevices.Size = New System.Drawing.Size(247, 19)
        Me.cbDenyRemovableDevices.TabIndex = 5
        Me.cbDenyRemovableDevices.Text = "Deny removable devices (CD & DVD, USBs)"
        Me.cbDenyRemovableDevices.UseVisualStyleBackColor = True
        '
        'cbDisableRemovableDriveIndexing
        '
        Me.cbDisableRemovableDriveIndexing.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbDisableRemovableDriveIndexing, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbDisableRemovableDriveIndexing, resources.GetString("cbDisableRemovableDriveIndexing.BalloonText"))
        Me.cbDisableRemovableDriveIndexing.Location = New System.Drawing.Point(19, 291)
        Me.cbDisableRemovableDriveIndexing.Name = "cbDisableRemovableDriveIndexing"
        Me.cbDisableRemovableDriveIndexing.Size = New System.Drawing.Size(302, 19)
        Me.cbDisableRemovableDriveIndexing.TabIndex = 4
        Me.cbDisableRemovableDriveIndexing.Text = "Disable indexing removable drives content for search"
        Me.cbDisableRemovableDriveIndexing.UseVisualStyleBackColor = True
        '
        'cbCDDVD
        '
        Me.cbCDDVD.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbCDDVD, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbCDDVD, "Remeber that if one volume of multi-volume archive is allowed to run then others " & _
        "have to either sign the processor or allow running from them so makes sence to l" & _
        "imit or allow run for whole archive")
        Me.cbCDDVD.Location = New System.Drawing.Point(19, 23)
        Me.cbCDDVD.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.cbCDDVD.Name = "cbCDDVD"
        Me.cbCDDVD.Size = New System.Drawing.Size(120, 19)
        Me.cbCDDVD.TabIndex = 0
        Me.cbCDDVD.Text = "CD and DVD Drives"
        Me.cbCDDVD.UseVisualStyleBackColor = True
        '
        'cbRemovable
        '
        Me.cbRemovable.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbRemovable, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbRemovable, "Once copiled license, even if it allows to copile software, setups, portables and" & _
        " removable wont pass non overridyng checks. If you need to run them, negate chec" & _
        "k with the override manage types function")
        Me.cbRemovable.Location = New System.Drawing.Point(19, 63)
        Me.cbRemovable.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.cbRemovable.Name = "cbRemovable"
        Me.cbRemovable.Size = New System.Drawing.Size(110, 19)
        Me.cbRemovable.TabIndex = 2
        Me.cbRemovable.Text = "Removable Drives"
        Me.cbRemovable.UseVisualStyleBackColor = True
        '
        'cbWPD
        '
        Me.cbWPD.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbWPD, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbWPD, "Though WPD is file level inside OS device level driver can be recognised as remov" & _
        "able. Anyway it promises future storing devices so may be good")
        Me.cbWPD.Location = New System.Drawing.Point(19, 103)
        Me.cbWPD.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.cbWPD.Name = "cbWPD"
        Me.cbWPD.Size = New System.Drawing.Size(89, 19)
        Me.cbWPD.TabIndex = 4
        Me.cbWPD.Text = "Portal devices"
        Me.cbWPD.UseVisualStyleBackColor = True
        '
        'cbDisableOnSoftRemove
        '
        Me.cbDisableOnSoftRemove.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbDisableOnSoftRemove, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbDisableOnSoftRemove, resources.GetString("cbDisableOnSoftRemove.BalloonText"))
        Me.cbDisableOnSoftRemove.Location = New System.Drawing.Point(19, 256)
        Me.cbDisableOnSoftRemove.Name = "cbDisableOnSoftRemove"
        Me.cbDisableOnSoftRemove.Size = New System.Drawing.Size(302, 19)
        Me.cbDisableOnSoftRemove.TabIndex = 3
        Me.cbDisableOnSoftRemove.Text = "Disable USB Storeng devices on soft remove"
        Me.cbDisableOnSoftRemove.UseVisualStyleBackColor = True
        '
        'cbDisableUSBSTOR
        '
        Me.cbDisableUSBSTOR.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbDisableUSBSTOR, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbDisableUSBSTOR, resources.GetString("cbDisableUSBSTOR.BalloonText"))
        Me.cbDisableUSBSTOR.Location = New System.Drawing.Point(19, 221)
        Me.cbDisableUSBSTOR.Name = "cbDisableUSBSTOR"
        Me.cbDisableUSBSTOR.Size = New System.Drawing.Size(167, 19)
        Me.cbDisableUSBSTOR.TabIndex = 1
        Me.cbDisableUSBSTOR.Text = "Disable USB Storeng devices"
        Me.cbDisableUSBSTOR.UseVisualStyleBackColor = True
        '
        'OFDExe
        '
        Me.OFDExe.Title = "Please select a valid file"
        '
        'btnXCancel
        '
        Me.btnXCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnXCancel.Location = New System.Drawing.Point(670, 7)
        Me.btnXCancel.Name = "btnXCancel"
        Me.btnXCancel.Size = New System.Drawing.Size(86, 30)
        Me.btnXCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXCancel.TabIndex = 98
        Me.btnXCancel.Text = "Cancel"
        '
        'Node1
        '
        Me.Node1.Name = "Node1"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btnXCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 467)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(764, 44)
        Me.Panel1.TabIndex = 99
        '
        'SuperTabControl1
        '
        '
        '
        '
        Me.SuperTabControl1.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.SuperTabControl1.ControlBox.MenuBox.Name = ""
        Me.SuperTabControl1.ControlBox.Name = ""
        Me.SuperTabControl1.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabControl1.ControlBox.MenuBox, Me.SuperTabControl1.ControlBox.CloseBox})
        Me.SuperTabControl1.ControlBox.Visible = False
        Me.SuperTabControl1.Controls.Add(Me.stcpHideDrives)
        Me.SuperTabControl1.Controls.Add(Me.stcpRSD)
        Me.SuperTabControl1.Controls.Add(Me.stcpRestrictPrograms)
        Me.SuperTabControl1.Controls.Add(Me.stcpDiskImmunity)
        Me.SuperTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = True
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.SuperTabControl1.Size = New System.Drawing.Size(764, 467)
        Me.SuperTabControl1.TabIndex = 100
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.stiHideDrives, Me.stiRSD, Me.stiRestrictProgram, Me.stiDiskImmunity})
        Me.SuperTabControl1.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        '
        'stcpRSD
        '
        Me.stcpRSD.Controls.Add(Me.cbbDeny_All)
        Me.stcpRSD.Controls.Add(Me.btnXRestoreRemovableStorage)
        Me.stcpRSD.Controls.Add(Me.grbDeny_All)
        Me.stcpRSD.Controls.Add(Me.btnXSaveRemovableStorage)
        Me.stcpRSD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.stcpRSD.Location = New System.Drawing.Point(0, 27)
        Me.stcpRSD.Name = "stcpRSD"
        Me.stcpRSD.Size = New System.Drawing.Size(764, 440)
        Me.stcpRSD.TabIndex = 0
        Me.stcpRSD.TabItem = Me.stiRSD
        '
        'cbbDeny_All
        '
        Me.cbbDeny_All.AutoSize = True
        Me.cbbDeny_All.BackColor = System.Drawing.Color.Transparent
        Me.cbbDeny_All.Location = New System.Drawing.Point(21, 9)
        Me.cbbDeny_All.Name = "cbbDeny_All"
        Me.cbbDeny_All.Size = New System.Drawing.Size(262, 19)
        Me.cbbDeny_All.TabIndex = 1
        Me.cbbDeny_All.Text = "Restric access to removable storage devices"
        Me.cbbDeny_All.UseVisualStyleBackColor = False
        '
        'btnXRestoreRemovableStorage
        '
        Me.btnXRestoreRemovableStorage.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXRestoreRemovableStorage.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXRestoreRemovableStorage.Location = New System.Drawing.Point(581, 394)
        Me.btnXRestoreRemovableStorage.Name = "btnXRestoreRemovableStorage"
        Me.btnXRestoreRemovableStorage.Size = New System.Drawing.Size(84, 29)
        Me.btnXRestoreRemovableStorage.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXRestoreRemovableStorage.TabIndex = 2
        Me.btnXRestoreRemovableStorage.Text = "Restore"
        '
        'grbDeny_All
        '
        Me.grbDeny_All.BackColor = System.Drawing.Color.Transparent
        Me.grbDeny_All.Controls.Add(Me.cbDenyRemovableDevices)
        Me.grbDeny_All.Controls.Add(Me.cbDisableRemovableDriveIndexing)
        Me.grbDeny_All.Controls.Add(Me.grpRestrictAccessRemovable)
        Me.grbDeny_All.Controls.Add(Me.cbDisableOnSoftRemove)
        Me.grbDeny_All.Controls.Add(Me.cbDisableUSBSTOR)
        Me.grbDeny_All.Location = New System.Drawing.Point(10, 10)
        Me.grbDeny_All.Name = "grbDeny_All"
        Me.grbDeny_All.Size = New System.Drawing.Size(745, 378)
        Me.grbDeny_All.TabIndex = 0
        Me.grbDeny_All.TabStop = False
        '
        'grpRestrictAccessRemovable
        '
        Me.grpRestrictAccessRemovable.Controls.Add(Me.cbcbWPD)
        Me.grpRestrictAccessRemovable.Controls.Add(Me.cbcbRemovable)
        Me.grpRestrictAccessRemovable.Controls.Add(Me.cbcbCDDVD)
        Me.grpRestrictAccessRemovable.Controls.Add(Me.cbCDDVD)
        Me.grpRestrictAccessRemovable.Controls.Add(Me.cbRemovable)
        Me.grpRestrictAccessRemovable.Controls.Add(Me.cbWPD)
        Me.grpRestrictAccessRemovable.Location = New System.Drawing.Point(17, 27)
        Me.grpRestrictAccessRemovable.Name = "grpRestrictAccessRemovable"
        Me.grpRestrictAccessRemovable.Size = New System.Drawing.Size(711, 142)
        Me.grpRestrictAccessRemovable.TabIndex = 0
        Me.grpRestrictAccessRemovable.TabStop = False
        '
        'cbcbWPD
        '
        CheckBoxProperties1.AutoSize = True
        CheckBoxProperties1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbcbWPD.CheckBoxProperties = CheckBoxProperties1
        Me.cbcbWPD.DisplayMemberSingleItem = ""
        Me.cbcbWPD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbcbWPD.Enabled = False
        Me.cbcbWPD.FormattingEnabled = True
        Me.cbcbWPD.Location = New System.Drawing.Point(148, 100)
        Me.cbcbWPD.Name = "cbcbWPD"
        Me.cbcbWPD.Size = New System.Drawing.Size(408, 23)
        Me.cbcbWPD.TabIndex = 5
        '
        'cbcbRemovable
        '
        CheckBoxProperties2.AutoSize = True
        CheckBoxProperties2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbcbRemovable.CheckBoxProperties = CheckBoxProperties2
        Me.cbcbRemovable.DisplayMemberSingleItem = ""
        Me.cbcbRemovable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbcbRemovable.Enabled = False
        Me.cbcbRemovable.FormattingEnabled = True
        Me.cbcbRemovable.Location = New System.Drawing.Point(148, 60)
        Me.cbcbRemovable.Name = "cbcbRemovable"
        Me.cbcbRemovable.Size = New System.Drawing.Size(408, 23)
        Me.cbcbRemovable.TabIndex = 3
        '
        'cbcbCDDVD
        '
        CheckBoxProperties3.AutoSize = True
        CheckBoxProperties3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbcbCDDVD.CheckBoxProperties = CheckBoxProperties3
        Me.cbcbCDDVD.DisplayMemberSingleItem = ""
        Me.cbcbCDDVD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbcbCDDVD.Enabled = False
        Me.cbcbCDDVD.FormattingEnabled = True
        Me.cbcbCDDVD.Location = New System.Drawing.Point(148, 20)
        Me.cbcbCDDVD.Name = "cbcbCDDVD"
        Me.cbcbCDDVD.Size = New System.Drawing.Size(408, 23)
        Me.cbcbCDDVD.TabIndex = 1
        '
        'btnXSaveRemovableStorage
        '
        Me.btnXSaveRemovableStorage.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXSaveRemovableStorage.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXSaveRemovableStorage.Location = New System.Drawing.Point(671, 394)
        Me.btnXSaveRemovableStorage.Name = "btnXSaveRemovableStorage"
        Me.btnXSaveRemovableStorage.Size = New System.Drawing.Size(84, 29)
        Me.btnXSaveRemovableStorage.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXSaveRemovableStorage.TabIndex = 3
        Me.btnXSaveRemovableStorage.Text = "Save"
        '
        'stiRSD
        '
        Me.stiRSD.AttachedControl = Me.stcpRSD
        Me.stiRSD.GlobalItem = False
        Me.stiRSD.Name = "stiRSD"
        Me.stiRSD.Text = "Removable Storage Drives"
        '
        'stcpHideDrives
        '
        Me.stcpHideDrives.Controls.Add(Me.pbDiskWriteProtection)
        Me.stcpHideDrives.Controls.Add(Me.gbDiskWriteProtection)
        Me.stcpHideDrives.Controls.Add(Me.pbHideRestrictDriveHelp)
        Me.stcpHideDrives.Controls.Add(Me.gbHideDrive)
        Me.stcpHideDrives.Dock = System.Windows.Forms.DockStyle.Fill
        Me.stcpHideDrives.Location = New System.Drawing.Point(0, 27)
        Me.stcpHideDrives.Name = "stcpHideDrives"
        Me.stcpHideDrives.Size = New System.Drawing.Size(764, 440)
        Me.stcpHideDrives.TabIndex = 0
        Me.stcpHideDrives.TabItem = Me.stiHideDrives
        '
        'pbDiskWriteProtection
        '
        Me.pbDiskWriteProtection.BackColor = System.Drawing.Color.Transparent
        Me.pbDiskWriteProtection.Location = New System.Drawing.Point(713, 218)
        Me.pbDiskWriteProtection.Name = "pbDiskWriteProtection"
        Me.pbDiskWriteProtection.Size = New System.Drawing.Size(24, 24)
        Me.pbDiskWriteProtection.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbDiskWriteProtection.TabIndex = 120
        Me.pbDiskWriteProtection.TabStop = False
        '
        'gbDiskWriteProtection
        '
        Me.gbDiskWriteProtection.BackColor = System.Drawing.Color.Transparent
        Me.gbDiskWriteProtection.Controls.Add(Me.atDiskWP)
        Me.gbDiskWriteProtection.Controls.Add(Me.btnXEnableDiskWriteProtecion)
        Me.gbDiskWriteProtection.Controls.Add(Me.btnXRestoreDiskWriteProtection)
        Me.gbDiskWriteProtection.Location = New System.Drawing.Point(10, 226)
        Me.gbDiskWriteProtection.Name = "gbDiskWriteProtection"
        Me.gbDiskWriteProtection.Size = New System.Drawing.Size(745, 199)
        Me.gbDiskWriteProtection.TabIndex = 119
        Me.gbDiskWriteProtection.TabStop = False
        Me.gbDiskWriteProtection.Text = "Disk Write Protection"
        '
        'atDiskWP
        '
        Me.atDiskWP.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.atDiskWP.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.atDiskWP.BackgroundStyle.Class = "TreeBorderKey"
        Me.atDiskWP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.atDiskWP.Columns.Add(Me.chDiskName)
        Me.atDiskWP.Columns.Add(Me.chDiskPartition)
        Me.atDiskWP.Columns.Add(Me.chDiskType)
        Me.atDiskWP.Columns.Add(Me.chDiskSize)
        Me.atDiskWP.Dock = System.Windows.Forms.DockStyle.Top
        Me.atDiskWP.DoubleClickTogglesNode = False
        Me.atDiskWP.DragDropEnabled = False
        Me.atDiskWP.DragDropNodeCopyEnabled = False
        Me.atDiskWP.ExpandWidth = 0
        Me.atDiskWP.GridColumnLines = False
        Me.atDiskWP.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.atDiskWP.Location = New System.Drawing.Point(3, 19)
        Me.atDiskWP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.atDiskWP.Name = "atDiskWP"
        Me.atDiskWP.NodesConnector = Me.NodeConnector2
        Me.atDiskWP.NodeStyle = Me.ElementStyle2
        Me.atDiskWP.PathSeparator = ";"
        Me.atDiskWP.Size = New System.Drawing.Size(739, 140)
        Me.atDiskWP.Styles.Add(Me.ElementStyle2)
        Me.atDiskWP.Styles.Add(Me.ElementStyle3)
        Me.atDiskWP.TabIndex = 215
        '
        'chDiskName
        '
        Me.chDiskName.Name = "chDiskName"
        Me.chDiskName.Text = "Name"
        Me.chDiskName.Width.Absolute = 300
        '
        'chDiskPartition
        '
        Me.chDiskPartition.Name = "chDiskPartition"
        Me.chDiskPartition.Text = "Partition"
        Me.chDiskPartition.Width.Absolute = 90
        '
        'chDiskType
        '
        Me.chDiskType.Name = "chDiskType"
        Me.chDiskType.Text = "File System"
        Me.chDiskType.Width.Absolute = 200
        '
        'chDiskSize
        '
        Me.chDiskSize.Name = "chDiskSize"
        Me.chDiskSize.Text = "Size, b"
        Me.chDiskSize.Width.Absolute = 100
        '
        'NodeConnector2
        '
        Me.NodeConnector2.LineColor = System.Drawing.SystemColors.WindowText
        '
        'ElementStyle2
        '
        Me.ElementStyle2.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle2.Name = "ElementStyle2"
        Me.ElementStyle2.TextColor = System.Drawing.SystemColors.WindowText
        '
        'ElementStyle3
        '
        Me.ElementStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ElementStyle3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.ElementStyle3.BackColorGradientAngle = 90
        Me.ElementStyle3.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderBottomWidth = 1
        Me.ElementStyle3.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle3.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderLeftWidth = 1
        Me.ElementStyle3.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderRightWidth = 1
        Me.ElementStyle3.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderTopWidth = 1
        Me.ElementStyle3.CornerDiameter = 4
        Me.ElementStyle3.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle3.Description = "Tree selected item"
        Me.ElementStyle3.Name = "ElementStyleSelectedItem"
        Me.ElementStyle3.PaddingBottom = 1
        Me.ElementStyle3.PaddingLeft = 1
        Me.ElementStyle3.PaddingRight = 1
        Me.ElementStyle3.PaddingTop = 1
        Me.ElementStyle3.TextColor = System.Drawing.Color.Black
        '
        'btnXEnableDiskWriteProtecion
        '
        Me.btnXEnableDiskWriteProtecion.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXEnableDiskWriteProtecion.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXEnableDiskWriteProtecion.Location = New System.Drawing.Point(562, 164)
        Me.btnXEnableDiskWriteProtecion.Name = "btnXEnableDiskWriteProtecion"
        Me.btnXEnableDiskWriteProtecion.Size = New System.Drawing.Size(84, 28)
        Me.btnXEnableDiskWriteProtecion.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXEnableDiskWriteProtecion.TabIndex = 12
        Me.btnXEnableDiskWriteProtecion.Text = "Enable"
        '
        'btnXRestoreDiskWriteProtection
        '
        Me.btnXRestoreDiskWriteProtection.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXRestoreDiskWriteProtection.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXRestoreDiskWriteProtection.Location = New System.Drawing.Point(653, 164)
        Me.btnXRestoreDiskWriteProtection.Name = "btnXRestoreDiskWriteProtection"
        Me.btnXRestoreDiskWriteProtection.Size = New System.Drawing.Size(84, 28)
        Me.btnXRestoreDiskWriteProtection.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXRestoreDiskWriteProtection.TabIndex = 11
        Me.btnXRestoreDiskWriteProtection.Text = "Restore"
        '
        'pbHideRestrictDriveHelp
        '
        Me.pbHideRestrictDriveHelp.BackColor = System.Drawing.Color.Transparent
        Me.pbHideRestrictDriveHelp.Location = New System.Drawing.Point(717, 8)
        Me.pbHideRestrictDriveHelp.Name = "pbHideRestrictDriveHelp"
        Me.pbHideRestrictDriveHelp.Size = New System.Drawing.Size(24, 24)
        Me.pbHideRestrictDriveHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbHideRestrictDriveHelp.TabIndex = 117
        Me.pbHideRestrictDriveHelp.TabStop = False
        '
        'gbHideDrive
        '
        Me.gbHideDrive.BackColor = System.Drawing.Color.Transparent
        Me.gbHideDrive.Controls.Add(Me.atHideDrive)
        Me.gbHideDrive.Controls.Add(Me.btnXApplyHideDrive)
        Me.gbHideDrive.Location = New System.Drawing.Point(10, 15)
        Me.gbHideDrive.Name = "gbHideDrive"
        Me.gbHideDrive.Size = New System.Drawing.Size(745, 199)
        Me.gbHideDrive.TabIndex = 1
        Me.gbHideDrive.TabStop = False
        Me.gbHideDrive.Text = "Hide and restrict drives"
        '
        'atHideDrive
        '
        Me.atHideDrive.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.atHideDrive.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.atHideDrive.BackgroundStyle.Class = "TreeBorderKey"
        Me.atHideDrive.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.atHideDrive.Columns.Add(Me.chHiddenLetter)
        Me.atHideDrive.Columns.Add(Me.chHiddenVolume)
        Me.atHideDrive.Columns.Add(Me.chHiddenCU)
        Me.atHideDrive.Columns.Add(Me.chRestrictedCU)
        Me.atHideDrive.Columns.Add(Me.chHiddenAU)
        Me.atHideDrive.Columns.Add(Me.chRestrictedAU)
        Me.atHideDrive.Dock = System.Windows.Forms.DockStyle.Top
        Me.atHideDrive.DoubleClickTogglesNode = False
        Me.atHideDrive.DragDropEnabled = False
        Me.atHideDrive.DragDropNodeCopyEnabled = False
        Me.atHideDrive.ExpandWidth = 0
        Me.atHideDrive.GridColumnLines = False
        Me.atHideDrive.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.atHideDrive.Location = New System.Drawing.Point(3, 19)
        Me.atHideDrive.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.atHideDrive.Name = "atHideDrive"
        Me.atHideDrive.NodesConnector = Me.NodeConnector1
        Me.atHideDrive.NodeStyle = Me.ElementStyle1
        Me.atHideDrive.PathSeparator = ";"
        Me.atHideDrive.Size = New System.Drawing.Size(739, 140)
        Me.atHideDrive.Styles.Add(Me.ElementStyle1)
        Me.atHideDrive.TabIndex = 214
        '
        'chHiddenLetter
        '
        Me.chHiddenLetter.Name = "chHiddenLetter"
        Me.chHiddenLetter.Text = "Drive Letter"
        Me.chHiddenLetter.Width.Absolute = 120
        '
        'chHiddenVolume
        '
        Me.chHiddenVolume.Name = "chHiddenVolume"
        Me.chHiddenVolume.Text = "Colume Size"
        Me.chHiddenVolume.Width.Absolute = 120
        '
        'chHiddenCU
        '
        Me.chHiddenCU.Name = "chHiddenCU"
        Me.chHiddenCU.Text = "Hide: Current User"
        Me.chHiddenCU.Width.Absolute = 110
        '
        'chRestrictedCU
        '
        Me.chRestrictedCU.Name = "chRestrictedCU"
        Me.chRestrictedCU.Text = "Restrict: Current User"
        Me.chRestrictedCU.Width.Absolute = 110
        '
        'chHiddenAU
        '
        Me.chHiddenAU.Name = "chHiddenAU"
        Me.chHiddenAU.Text = "Hide: All Users"
        Me.chHiddenAU.Width.Absolute = 110
        '
        'chRestrictedAU
        '
        Me.chRestrictedAU.Name = "chRestrictedAU"
        Me.chRestrictedAU.Text = "Restrict: All Users"
        Me.chRestrictedAU.Width.Absolute = 110
        '
        'NodeConnector1
        '
        Me.NodeConnector1.LineColor = System.Drawing.SystemColors.WindowText
        '
        'ElementStyle1
        '
        Me.ElementStyle1.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.ElementStyle1.TextColor = System.Drawing.SystemColors.WindowText
        '
        'btnXApplyHideDrive
        '
        Me.btnXApplyHideDrive.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXApplyHideDrive.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXApplyHideDrive.Location = New System.Drawing.Point(651, 164)
        Me.btnXApplyHideDrive.Name = "btnXApplyHideDrive"
        Me.btnXApplyHideDrive.Size = New System.Drawing.Size(84, 28)
        Me.btnXApplyHideDrive.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXApplyHideDrive.TabIndex = 5
        Me.btnXApplyHideDrive.Text = "Apply"
        '
        'stiHideDrives
        '
        Me.stiHideDrives.AttachedControl = Me.stcpHideDrives
        Me.stiHideDrives.GlobalItem = False
        Me.stiHideDrives.Name = "stiHideDrives"
        Me.stiHideDrives.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.stiHideDrives.Text = "Hide and Restrict Drives"
        '
        'stcpDiskImmunity
        '
        Me.stcpDiskImmunity.Controls.Add(Me.btnXSystemAutoPlay)
        Me.stcpDiskImmunity.Controls.Add(Me.atDiskImmunity)
        Me.stcpDiskImmunity.Controls.Add(Me.btnXImmunize)
        Me.stcpDiskImmunity.Controls.Add(Me.btnXUnimmunition)
        Me.stcpDiskImmunity.Controls.Add(Me.pbImmunityHelp)
        Me.stcpDiskImmunity.Controls.Add(Me.cbImmunitySelectAll)
        Me.stcpDiskImmunity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.stcpDiskImmunity.Location = New System.Drawing.Point(0, 27)
        Me.stcpDiskImmunity.Name = "stcpDiskImmunity"
        Me.stcpDiskImmunity.Size = New System.Drawing.Size(764, 440)
        Me.stcpDiskImmunity.TabIndex = 0
        Me.stcpDiskImmunity.TabItem = Me.stiDiskImmunity
        '
        'btnXSystemAutoPlay
        '
        Me.btnXSystemAutoPlay.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXSystemAutoPlay.AutoSize = True
        Me.btnXSystemAutoPlay.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnXSystemAutoPlay.BackColor = System.Drawing.Color.Transparent
        Me.btnXSystemAutoPlay.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnXSystemAutoPlay.Location = New System.Drawing.Point(175, 393)
        Me.btnXSystemAutoPlay.Name = "btnXSystemAutoPlay"
        Me.btnXSystemAutoPlay.Size = New System.Drawing.Size(62, 24)
        Me.btnXSystemAutoPlay.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnXSystemAutoPlay.TabIndex = 2
        Me.btnXSystemAutoPlay.Text = "take now"
        Me.btnXSystemAutoPlay.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnXSystemAutoPlay.TextColor = System.Drawing.Color.Blue
        '
        'atDiskImmunity
        '
        Me.atDiskImmunity.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.atDiskImmunity.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.atDiskImmunity.BackgroundStyle.Class = "TreeBorderKey"
        Me.atDiskImmunity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.atDiskImmunity.Columns.Add(Me.chDIName)
        Me.atDiskImmunity.Columns.Add(Me.chDIVolume)
        Me.atDiskImmunity.Columns.Add(Me.chDIType)
        Me.atDiskImmunity.Columns.Add(Me.chDIFileSystem)
        Me.atDiskImmunity.Columns.Add(Me.chDIImmunized)
        Me.atDiskImmunity.Dock = System.Windows.Forms.DockStyle.Top
        Me.atDiskImmunity.DoubleClickTogglesNode = False
        Me.atDiskImmunity.DragDropEnabled = False
        Me.atDiskImmunity.DragDropNodeCopyEnabled = False
        Me.atDiskImmunity.ExpandWidth = 0
        Me.atDiskImmunity.GridColumnLines = False
        Me.atDiskImmunity.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.atDiskImmunity.Location = New System.Drawing.Point(0, 0)
        Me.atDiskImmunity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.atDiskImmunity.Name = "atDiskImmunity"
        Me.atDiskImmunity.NodesConnector = Me.NodeConnector5
        Me.atDiskImmunity.NodeStyle = Me.ElementStyle8
        Me.atDiskImmunity.PathSeparator = ";"
        Me.atDiskImmunity.Size = New System.Drawing.Size(764, 383)
        Me.atDiskImmunity.Styles.Add(Me.ElementStyle8)
        Me.atDiskImmunity.Styles.Add(Me.ElementStyle9)
        Me.atDiskImmunity.TabIndex = 0
        '
        'chDIName
        '
        Me.chDIName.Name = "chDIName"
        Me.chDIName.Text = "Name"
        Me.chDIName.Width.Absolute = 150
        '
        'chDIVolume
        '
        Me.chDIVolume.Name = "chDIVolume"
        Me.chDIVolume.Text = "Partition Volume"
        Me.chDIVolume.Width.Absolute = 180
        '
        'chDIType
        '
        Me.chDIType.Name = "chDIType"
        Me.chDIType.Text = "File System"
        Me.chDIType.Width.Absolute = 130
        '
        'chDIFileSystem
        '
        Me.chDIFileSystem.Name = "chDIFileSystem"
        Me.chDIFileSystem.Text = "System Type"
        Me.chDIFileSystem.Width.Absolute = 110
        '
        'chDIImmunized
        '
        Me.chDIImmunized.Name = "chDIImmunized"
        Me.chDIImmunized.Text = "Disk Immunized"
        Me.chDIImmunized.Width.Absolute = 130
        '
        'NodeConnector5
        '
        Me.NodeConnector5.LineColor = System.Drawing.SystemColors.WindowText
        '
        'ElementStyle8
        '
        Me.ElementStyle8.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle8.Name = "ElementStyle8"
        Me.ElementStyle8.TextColor = System.Drawing.SystemColors.WindowText
        '
        'ElementStyle9
        '
        Me.ElementStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ElementStyle9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.ElementStyle9.BackColorGradientAngle = 90
        Me.ElementStyle9.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle9.BorderBottomWidth = 1
        Me.ElementStyle9.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle9.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle9.BorderLeftWidth = 1
        Me.ElementStyle9.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle9.BorderRightWidth = 1
        Me.ElementStyle9.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle9.BorderTopWidth = 1
        Me.ElementStyle9.CornerDiameter = 4
        Me.ElementStyle9.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle9.Description = "Tree selected item"
        Me.ElementStyle9.Name = "ElementStyleSelectedItem"
        Me.ElementStyle9.PaddingBottom = 1
        Me.ElementStyle9.PaddingLeft = 1
        Me.ElementStyle9.PaddingRight = 1
        Me.ElementStyle9.PaddingTop = 1
        Me.ElementStyle9.TextColor = System.Drawing.Color.Black
        '
        'btnXImmunize
        '
        Me.btnXImmunize.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXImmunize.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXImmunize.Location = New System.Drawing.Point(560, 391)
        Me.btnXImmunize.Name = "btnXImmunize"
        Me.btnXImmunize.Size = New System.Drawing.Size(96, 28)
        Me.btnXImmunize.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXImmunize.TabIndex = 3
        Me.btnXImmunize.Text = "Immunize"
        '
        'btnXUnimmunition
        '
        Me.btnXUnimmunition.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXUnimmunition.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXUnimmunition.Location = New System.Drawing.Point(659, 391)
        Me.btnXUnimmunition.Name = "btnXUnimmunition"
        Me.btnXUnimmunition.Size = New System.Drawing.Size(96, 28)
        Me.btnXUnimmunition.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXUnimmunition.TabIndex = 4
        Me.btnXUnimmunition.Text = "Unimmunize"
        '
        'pbImmunityHelp
        '
        Me.pbImmunityHelp.BackColor = System.Drawing.Color.Transparent
        Me.pbImmunityHelp.Location = New System.Drawing.Point(510, 393)
        Me.pbImmunityHelp.Name = "pbImmunityHelp"
        Me.pbImmunityHelp.Size = New System.Drawing.Size(24, 24)
        Me.pbImmunityHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbImmunityHelp.TabIndex = 70
        Me.pbImmunityHelp.TabStop = False
        '
        'cbImmunitySelectAll
        '
        Me.cbImmunitySelectAll.AutoSize = True
        Me.cbImmunitySelectAll.BackColor = System.Drawing.Color.Transparent
        Me.cbImmunitySelectAll.Location = New System.Drawing.Point(10, 395)
        Me.cbImmunitySelectAll.Name = "cbImmunitySelectAll"
        Me.cbImmunitySelectAll.Size = New System.Drawing.Size(74, 19)
        Me.cbImmunitySelectAll.TabIndex = 1
        Me.cbImmunitySelectAll.Text = "Select All"
        Me.cbImmunitySelectAll.UseVisualStyleBackColor = False
        '
        'stiDiskImmunity
        '
        Me.stiDiskImmunity.AttachedControl = Me.stcpDiskImmunity
        Me.stiDiskImmunity.GlobalItem = False
        Me.stiDiskImmunity.Name = "stiDiskImmunity"
        Me.stiDiskImmunity.Text = "Disk Immunity (USB Autoplay Settings)"
        '
        'stcpRestrictPrograms
        '
        Me.stcpRestrictPrograms.Controls.Add(Me.pbRestrictAppHelp)
        Me.stcpRestrictPrograms.Controls.Add(Me.pbAppCanRunHelp)
        Me.stcpRestrictPrograms.Controls.Add(Me.gbRestrictEXE)
        Me.stcpRestrictPrograms.Controls.Add(Me.gbRunEXE)
        Me.stcpRestrictPrograms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.stcpRestrictPrograms.Location = New System.Drawing.Point(0, 27)
        Me.stcpRestrictPrograms.Name = "stcpRestrictPrograms"
        Me.stcpRestrictPrograms.Size = New System.Drawing.Size(764, 440)
        Me.stcpRestrictPrograms.TabIndex = 0
        Me.stcpRestrictPrograms.TabItem = Me.stiRestrictProgram
        '
        'pbRestrictAppHelp
        '
        Me.pbRestrictAppHelp.BackColor = System.Drawing.Color.Transparent
        Me.pbRestrictAppHelp.Location = New System.Drawing.Point(719, 7)
        Me.pbRestrictAppHelp.Name = "pbRestrictAppHelp"
        Me.pbRestrictAppHelp.Size = New System.Drawing.Size(24, 24)
        Me.pbRestrictAppHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbRestrictAppHelp.TabIndex = 64
        Me.pbRestrictAppHelp.TabStop = False
        '
        'pbAppCanRunHelp
        '
        Me.pbAppCanRunHelp.BackColor = System.Drawing.Color.Transparent
        Me.pbAppCanRunHelp.Location = New System.Drawing.Point(719, 220)
        Me.pbAppCanRunHelp.Name = "pbAppCanRunHelp"
        Me.pbAppCanRunHelp.Size = New System.Drawing.Size(24, 24)
        Me.pbAppCanRunHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbAppCanRunHelp.TabIndex = 65
        Me.pbAppCanRunHelp.TabStop = False
        '
        'gbRestrictEXE
        '
        Me.gbRestrictEXE.BackColor = System.Drawing.Color.Transparent
        Me.gbRestrictEXE.Controls.Add(Me.atRestrictedProgram)
        Me.gbRestrictEXE.Controls.Add(Me.btnXSaveRestrictExe)
        Me.gbRestrictEXE.Controls.Add(Me.btnXRemoveRestrictExe)
        Me.gbRestrictEXE.Controls.Add(Me.btnXAddRestrictEXE)
        Me.gbRestrictEXE.Location = New System.Drawing.Point(10, 10)
        Me.gbRestrictEXE.Name = "gbRestrictEXE"
        Me.gbRestrictEXE.Size = New System.Drawing.Size(745, 195)
        Me.gbRestrictEXE.TabIndex = 0
        Me.gbRestrictEXE.TabStop = False
        Me.gbRestrictEXE.Text = "Restricted Software"
        '
        'atRestrictedProgram
        '
        Me.atRestrictedProgram.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.atRestrictedProgram.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.atRestrictedProgram.BackgroundStyle.Class = "TreeBorderKey"
        Me.atRestrictedProgram.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.atRestrictedProgram.Columns.Add(Me.chRestricedProgramName)
        Me.atRestrictedProgram.Columns.Add(Me.chRestrictedProgramPath)
        Me.atRestrictedProgram.Dock = System.Windows.Forms.DockStyle.Left
        Me.atRestrictedProgram.DoubleClickTogglesNode = False
        Me.atRestrictedProgram.DragDropEnabled = False
        Me.atRestrictedProgram.DragDropNodeCopyEnabled = False
        Me.atRestrictedProgram.ExpandWidth = 0
        Me.atRestrictedProgram.GridColumnLines = False
        Me.atRestrictedProgram.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.atRestrictedProgram.Location = New System.Drawing.Point(3, 19)
        Me.atRestrictedProgram.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.atRestrictedProgram.Name = "atRestrictedProgram"
        Me.atRestrictedProgram.NodesConnector = Me.NodeConnector3
        Me.atRestrictedProgram.NodeStyle = Me.ElementStyle4
        Me.atRestrictedProgram.PathSeparator = ";"
        Me.atRestrictedProgram.Size = New System.Drawing.Size(638, 173)
        Me.atRestrictedProgram.Styles.Add(Me.ElementStyle4)
        Me.atRestrictedProgram.Styles.Add(Me.ElementStyle5)
        Me.atRestrictedProgram.TabIndex = 216
        '
        'chRestricedProgramName
        '
        Me.chRestricedProgramName.Name = "chRestricedProgramName"
        Me.chRestricedProgramName.Text = "Name"
        Me.chRestricedProgramName.Width.Absolute = 170
        '
        'chRestrictedProgramPath
        '
        Me.chRestrictedProgramPath.Name = "chRestrictedProgramPath"
        Me.chRestrictedProgramPath.Text = "Program Path"
        Me.chRestrictedProgramPath.Width.Absolute = 420
        '
        'NodeConnector3
        '
        Me.NodeConnector3.LineColor = System.Drawing.SystemColors.WindowText
        '
        'ElementStyle4
        '
        Me.ElementStyle4.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle4.Name = "ElementStyle4"
        Me.ElementStyle4.TextColor = System.Drawing.SystemColors.WindowText
        '
        'ElementStyle5
        '
        Me.ElementStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ElementStyle5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.ElementStyle5.BackColorGradientAngle = 90
        Me.ElementStyle5.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle5.BorderBottomWidth = 1
        Me.ElementStyle5.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle5.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle5.BorderLeftWidth = 1
        Me.ElementStyle5.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle5.BorderRightWidth = 1
        Me.ElementStyle5.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle5.BorderTopWidth = 1
        Me.ElementStyle5.CornerDiameter = 4
        Me.ElementStyle5.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle5.Description = "Tree selected item"
        Me.ElementStyle5.Name = "ElementStyleSelectedItem"
        Me.ElementStyle5.PaddingBottom = 1
        Me.ElementStyle5.PaddingLeft = 1
        Me.ElementStyle5.PaddingRight = 1
        Me.ElementStyle5.PaddingTop = 1
        Me.ElementStyle5.TextColor = System.Drawing.Color.Black
        '
        'btnXSaveRestrictExe
        '
        Me.btnXSaveRestrictExe.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXSaveRestrictExe.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXSaveRestrictExe.Location = New System.Drawing.Point(650, 157)
        Me.btnXSaveRestrictExe.Name = "btnXSaveRestrictExe"
        Me.btnXSaveRestrictExe.Size = New System.Drawing.Size(87, 28)
        Me.btnXSaveRestrictExe.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXSaveRestrictExe.TabIndex = 3
        Me.btnXSaveRestrictExe.Text = "Save"
        '
        'btnXRemoveRestrictExe
        '
        Me.btnXRemoveRestrictExe.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXRemoveRestrictExe.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXRemoveRestrictExe.Enabled = False
        Me.btnXRemoveRestrictExe.Location = New System.Drawing.Point(650, 122)
        Me.btnXRemoveRestrictExe.Name = "btnXRemoveRestrictExe"
        Me.btnXRemoveRestrictExe.Size = New System.Drawing.Size(87, 28)
        Me.btnXRemoveRestrictExe.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXRemoveRestrictExe.TabIndex = 2
        Me.btnXRemoveRestrictExe.Text = "Remove"
        '
        'btnXAddRestrictEXE
        '
        Me.btnXAddRestrictEXE.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXAddRestrictEXE.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXAddRestrictEXE.Location = New System.Drawing.Point(650, 88)
        Me.btnXAddRestrictEXE.Name = "btnXAddRestrictEXE"
        Me.btnXAddRestrictEXE.Size = New System.Drawing.Size(87, 28)
        Me.btnXAddRestrictEXE.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXAddRestrictEXE.TabIndex = 1
        Me.btnXAddRestrictEXE.Text = "Add"
        '
        'gbRunEXE
        '
        Me.gbRunEXE.BackColor = System.Drawing.Color.Transparent
        Me.gbRunEXE.Controls.Add(Me.atProgramRun)
        Me.gbRunEXE.Controls.Add(Me.btnXSaveRunExe)
        Me.gbRunEXE.Controls.Add(Me.btnXRemoveRunExe)
        Me.gbRunEXE.Controls.Add(Me.btnXAddRunExe)
        Me.gbRunEXE.Location = New System.Drawing.Point(10, 224)
        Me.gbRunEXE.Name = "gbRunEXE"
        Me.gbRunEXE.Size = New System.Drawing.Size(745, 195)
        Me.gbRunEXE.TabIndex = 1
        Me.gbRunEXE.TabStop = False
        Me.gbRunEXE.Text = "Allowed to Run Software Only"
        '
        'atProgramRun
        '
        Me.atProgramRun.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.atProgramRun.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.atProgramRun.BackgroundStyle.Class = "TreeBorderKey"
        Me.atProgramRun.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.atProgramRun.Columns.Add(Me.chProgramRunSN)
        Me.atProgramRun.Columns.Add(Me.chProgramRunName)
        Me.atProgramRun.Dock = System.Windows.Forms.DockStyle.Left
        Me.atProgramRun.DoubleClickTogglesNode = False
        Me.atProgramRun.DragDropEnabled = False
        Me.atProgramRun.DragDropNodeCopyEnabled = False
        Me.atProgramRun.ExpandWidth = 0
        Me.atProgramRun.GridColumnLines = False
        Me.atProgramRun.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.atProgramRun.Location = New System.Drawing.Point(3, 19)
        Me.atProgramRun.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.atProgramRun.Name = "atProgramRun"
        Me.atProgramRun.NodesConnector = Me.NodeConnector4
        Me.atProgramRun.NodeStyle = Me.ElementStyle6
        Me.atProgramRun.PathSeparator = ";"
        Me.atProgramRun.Size = New System.Drawing.Size(638, 173)
        Me.atProgramRun.Styles.Add(Me.ElementStyle6)
        Me.atProgramRun.Styles.Add(Me.ElementStyle7)
        Me.atProgramRun.TabIndex = 217
        '
        'chProgramRunSN
        '
        Me.chProgramRunSN.Name = "chProgramRunSN"
        Me.chProgramRunSN.Text = "Serial No"
        Me.chProgramRunSN.Width.Absolute = 170
        '
        'chProgramRunName
        '
        Me.chProgramRunName.Name = "chProgramRunName"
        Me.chProgramRunName.Text = "Program Run"
        Me.chProgramRunName.Width.Absolute = 420
        '
        'NodeConnector4
        '
        Me.NodeConnector4.LineColor = System.Drawing.SystemColors.WindowText
        '
        'ElementStyle6
        '
        Me.ElementStyle6.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle6.Name = "ElementStyle6"
        Me.ElementStyle6.TextColor = System.Drawing.SystemColors.WindowText
        '
        'ElementStyle7
        '
        Me.ElementStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ElementStyle7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.ElementStyle7.BackColorGradientAngle = 90
        Me.ElementStyle7.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle7.BorderBottomWidth = 1
        Me.ElementStyle7.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle7.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle7.BorderLeftWidth = 1
        Me.ElementStyle7.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle7.BorderRightWidth = 1
        Me.ElementStyle7.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle7.BorderTopWidth = 1
        Me.ElementStyle7.CornerDiameter = 4
        Me.ElementStyle7.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle7.Description = "Tree selected item"
        Me.ElementStyle7.Name = "ElementStyleSelectedItem"
        Me.ElementStyle7.PaddingBottom = 1
        Me.ElementStyle7.PaddingLeft = 1
        Me.ElementStyle7.PaddingRight = 1
        Me.ElementStyle7.PaddingTop = 1
        Me.ElementStyle7.TextColor = System.Drawing.Color.Black
        '
        'btnXSaveRunExe
        '
        Me.btnXSaveRunExe.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXSaveRunExe.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXSaveRunExe.Location = New System.Drawing.Point(650, 158)
        Me.btnXSaveRunExe.Name = "btnXSaveRunExe"
        Me.btnXSaveRunExe.Size = New System.Drawing.Size(87, 28)
        Me.btnXSaveRunExe.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXSaveRunExe.TabIndex = 3
        Me.btnXSaveRunExe.Text = "Save"
        '
        'btnXRemoveRunExe
        '
        Me.btnXRemoveRunExe.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXRemoveRunExe.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXRemoveRunExe.Enabled = False
        Me.btnXRemoveRunExe.Location = New System.Drawing.Point(650, 123)
        Me.btnXRemoveRunExe.Name = "btnXRemoveRunExe"
        Me.btnXRemoveRunExe.Size = New System.Drawing.Size(87, 28)
        Me.btnXRemoveRunExe.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXRemoveRunExe.TabIndex = 2
        Me.btnXRemoveRunExe.Text = "Remove"
        '
        'btnXAddRunExe
        '
        Me.btnXAddRunExe.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXAddRunExe.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXAddRunExe.Location = New System.Drawing.Point(650, 88)
        Me.btnXAddRunExe.Name = "btnXAddRunExe"
        Me.btnXAddRunExe.Size = New System.Drawing.Size(87, 28)
        Me.btnXAddRunExe.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXAddRunExe.TabIndex = 1
        Me.btnXAddRunExe.Text = "Add"
        '
        'stiRestrictProgram
        '
        Me.stiRestrictProgram.AttachedControl = Me.stcpRestrictPrograms
        Me.stiRestrictProgram.GlobalItem = False
        Me.stiRestrictProgram.Name = "stiRestrictProgram"
        Me.stiRestrictProgram.Text = "Program Allowance or Restrictions"
        '
        'frmSecurityDriveProgram
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.CancelButton = Me.btnXCancel
        Me.ClientSize = New System.Drawing.Size(764, 511)
        Me.Controls.Add(Me.SuperTabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSecurityDriveProgram"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Privacy Configurations - Disk Drive and Program Restrictions"
        Me.Panel1.ResumeLayout(False)
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.stcpRSD.ResumeLayout(False)
        Me.stcpRSD.PerformLayout()
        Me.grbDeny_All.ResumeLayout(False)
        Me.grbDeny_All.PerformLayout()
        Me.grpRestrictAccessRemovable.ResumeLayout(False)
        Me.grpRestrictAccessRemovable.PerformLayout()
        Me.stcpHideDrives.ResumeLayout(False)
        CType(Me.pbDiskWriteProtection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDiskWriteProtection.ResumeLayout(False)
        CType(Me.atDiskWP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbHideRestrictDriveHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbHideDrive.ResumeLayout(False)
        CType(Me.atHideDrive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stcpDiskImmunity.ResumeLayout(False)
        Me.stcpDiskImmunity.PerformLayout()
        CType(Me.atDiskImmunity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbImmunityHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stcpRestrictPrograms.ResumeLayout(False)
        CType(Me.pbRestrictAppHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbAppCanRunHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbRestrictEXE.ResumeLayout(False)
        CType(Me.atRestrictedProgram, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbRunEXE.ResumeLayout(False)
        CType(Me.atProgramRun, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
