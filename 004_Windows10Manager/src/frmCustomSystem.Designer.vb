Partial Class frmCustomSystem
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomSystem))
        Dim CheckBoxProperties2 As PresentationControls.CheckBoxProperties = New PresentationControls.CheckBoxProperties()
        Me.btnXRestore = New DevComponents.DotNetBar.ButtonX()
        Me.btnXCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnXSave = New DevComponents.DotNetBar.ButtonX()
        Me.ilDesktopIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.cmsDateFormat = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BalloonTip1 = New DevComponents.DotNetBar.BalloonTip()
        Me.cbNoWinKeys = New System.Windows.Forms.CheckBox()
        Me.cbDisableSystemKeys = New System.Windows.Forms.CheckBox()
        Me.cbMouseHoverTime = New System.Windows.Forms.CheckBox()
        Me.cbImmersiveContextMenu = New System.Windows.Forms.CheckBox()
        Me.cbMenuShowDelay = New System.Windows.Forms.CheckBox()
        Me.cbNoLockScreen = New System.Windows.Forms.CheckBox()
        Me.cbMessageDuration = New System.Windows.Forms.CheckBox()
        Me.cbNtfsEnableLastAccessUpdate = New System.Windows.Forms.CheckBox()
        Me.cbVerboseStatus = New System.Windows.Forms.CheckBox()
        Me.cbUserDuckingPreference = New System.Windows.Forms.CheckBox()
        Me.cbAwayModeEnabled = New System.Windows.Forms.CheckBox()
        Me.cbDisableHibernate = New System.Windows.Forms.CheckBox()
        Me.cbTaskbarPeopleCapacity = New System.Windows.Forms.CheckBox()
        Me.cbShowSecondsInSystemClock = New System.Windows.Forms.CheckBox()
        Me.cbDisableNotificationCenter = New System.Windows.Forms.CheckBox()
        Me.cbReplaceVan = New System.Windows.Forms.CheckBox()
        Me.cbToastDisabled = New System.Windows.Forms.CheckBox()
        Me.cbHideTouchKeyboard = New System.Windows.Forms.CheckBox()
        Me.cbShowWDIcon = New System.Windows.Forms.CheckBox()
        Me.cbEnableMtcUvc = New System.Windows.Forms.CheckBox()
        Me.cbTaskbarNoNotification = New System.Windows.Forms.CheckBox()
        Me.cbNoPinningToTaskbar = New System.Windows.Forms.CheckBox()
        Me.cbShowTaskViewButton = New System.Windows.Forms.CheckBox()
        Me.cbNoTaskGrouping = New System.Windows.Forms.CheckBox()
        Me.cbTaskbarLockAll = New System.Windows.Forms.CheckBox()
        Me.cbDisableTaskbarThumbnailPreview = New System.Windows.Forms.CheckBox()
        Me.cbTaskbarNoPinnedList = New System.Windows.Forms.CheckBox()
        Me.cbLastActiveClick = New System.Windows.Forms.CheckBox()
        Me.cbNumThumbnails = New System.Windows.Forms.CheckBox()
        Me.cbThumbSpacingYPx = New System.Windows.Forms.CheckBox()
        Me.cbThumbSpacingXPx = New System.Windows.Forms.CheckBox()
        Me.cbAltTabGrid_backgroundPercent = New System.Windows.Forms.CheckBox()
        Me.cbAltTabBackgroundDimmingLayer_percent = New System.Windows.Forms.CheckBox()
        Me.cbAltTabWallpaper = New System.Windows.Forms.CheckBox()
        Me.cbAltTabSettings = New System.Windows.Forms.CheckBox()
        Me.cbRemoveShortcutShield = New System.Windows.Forms.CheckBox()
        Me.cbEnablePreviewDesktop = New System.Windows.Forms.CheckBox()
        Me.cbLink = New System.Windows.Forms.CheckBox()
        Me.cbRemoveShortcutArrow = New System.Windows.Forms.CheckBox()
        Me.cbPaintDesktopVersion = New System.Windows.Forms.CheckBox()
        Me.cbNoTileApplicationNotification = New System.Windows.Forms.CheckBox()
        Me.cbNoUninstallFromStart = New System.Windows.Forms.CheckBox()
        Me.cbShowRunAsDifferentUserInStart = New System.Windows.Forms.CheckBox()
        Me.cbNotShowLockOption = New System.Windows.Forms.CheckBox()
        Me.cbDisableStartMenuLogOff = New System.Windows.Forms.CheckBox()
        Me.cbCopyNameTemplate = New System.Windows.Forms.CheckBox()
        Me.cbRenameNameTemplate = New System.Windows.Forms.CheckBox()
        Me.cbTypeAhead = New System.Windows.Forms.CheckBox()
        Me.cbAppendCompletion = New System.Windows.Forms.CheckBox()
        Me.cbNoViewContextMenu = New System.Windows.Forms.CheckBox()
        Me.cbFilePropertiesTab = New System.Windows.Forms.CheckBox()
        Me.cbRemoveShowHiddenFileOption = New System.Windows.Forms.CheckBox()
        Me.cbMultipleInvokePromptMinimum = New System.Windows.Forms.CheckBox()
        Me.gbQAT = New System.Windows.Forms.GroupBox()
        Me.btnXResetQAT = New DevComponents.DotNetBar.ButtonX()
        Me.btnXRestoreQAT = New DevComponents.DotNetBar.ButtonX()
        Me.btnXBackupQAT = New DevComponents.DotNetBar.ButtonX()
        Me.cbExplorerRibbonStartsMinimized = New System.Windows.Forms.CheckBox()
        Me.cbDisableAutoArrange = New System.Windows.Forms.CheckBox()
        Me.cbNoStrCmpLogical = New System.Windows.Forms.CheckBox()
        Me.cbFolderTemplate = New System.Windows.Forms.CheckBox()
        Me.cbDisableThumbnails = New System.Windows.Forms.CheckBox()
        Me.cbNoThumbnailCache = New System.Windows.Forms.CheckBox()
        Me.cbDisableThumbnailsOnNetworkFolders = New System.Windows.Forms.CheckBox()
        Me.cbxThumbnailBorder = New System.Windows.Forms.CheckBox()
        Me.cbDisableImageThumbnails = New System.Windows.Forms.CheckBox()
        Me.cbAutoHideTaskbar = New System.Windows.Forms.CheckBox()
        Me.cbDragDropSensitivity = New System.Windows.Forms.CheckBox()
        Me.BIRefreshDesktopIcon = New DevComponents.DotNetBar.ButtonItem()
        Me.BIGotoFolder = New DevComponents.DotNetBar.ButtonItem()
        Me.BIAddIEDesktopIcon = New DevComponents.DotNetBar.ButtonItem()
        Me.BIDeleteDesktopIcon = New DevComponents.DotNetBar.ButtonItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.stcpSystem = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.epOtherOptions = New DevComponents.DotNetBar.ExpandablePanel()
        Me.gbKeyboard = New System.Windows.Forms.GroupBox()
        Me.cboDisableSystemKeys = New System.Windows.Forms.ComboBox()
        Me.gbMouse = New System.Windows.Forms.GroupBox()
        Me.btnxSystemMouse = New DevComponents.DotNetBar.ButtonX()
        Me.nudMouseHoverTime = New System.Windows.Forms.NumericUpDown()
        Me.lblMouseMS = New System.Windows.Forms.Label()
        Me.gbSystem = New System.Windows.Forms.GroupBox()
        Me.lblPixels = New System.Windows.Forms.Label()
        Me.nudDragDropSensitivity = New System.Windows.Forms.NumericUpDown()
        Me.nudMenuShowDelay = New System.Windows.Forms.NumericUpDown()
        Me.lblMenuShowDelayMS = New System.Windows.Forms.Label()
        Me.nudMessageDuration = New System.Windows.Forms.NumericUpDown()
        Me.lblSecond = New System.Windows.Forms.Label()
        Me.grbPowerSettings = New System.Windows.Forms.GroupBox()
        Me.btnxRestorePowerPlan = New DevComponents.DotNetBar.ButtonX()
        Me.btnXAdvancedPowerOptionsTweaker = New DevComponents.DotNetBar.ButtonX()
        Me.btnXSearchOptions = New DevComponents.DotNetBar.ButtonX()
        Me.stiSystem = New DevComponents.DotNetBar.SuperTabItem()
        Me.stcpTaskbar = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.btnxTaskProperties = New DevComponents.DotNetBar.ButtonX()
        Me.cmbSearchboxTaskbarMode = New System.Windows.Forms.ComboBox()
        Me.cbSearchboxTaskbarMode = New System.Windows.Forms.CheckBox()
        Me.cbNoTrayContextMenu = New System.Windows.Forms.CheckBox()
        Me.grbDisableTaskbarCM = New System.Windows.Forms.GroupBox()
        Me.cbDisableLockTaskbarCM = New System.Windows.Forms.CheckBox()
        Me.cbNoToolbarsOnTaskbar = New System.Windows.Forms.CheckBox()
        Me.cbLockTaskbar = New System.Windows.Forms.CheckBox()
        Me.grbLockTaskbar = New System.Windows.Forms.GroupBox()
        Me.cbTaskbarNoRedock = New System.Windows.Forms.CheckBox()
        Me.cbTaskbarNoResize = New System.Windows.Forms.CheckBox()
        Me.grbThumbnailPreview = New System.Windows.Forms.GroupBox()
        Me.nudNumThumbnails = New System.Windows.Forms.NumericUpDown()
        Me.nudExtendedUIHoverTime = New System.Windows.Forms.NumericUpDown()
        Me.nudThumbSpacingYPx = New System.Windows.Forms.NumericUpDown()
        Me.nudThumbSpacingXPx = New System.Windows.Forms.NumericUpDown()
        Me.nudTaskbarThumbnailSize = New System.Windows.Forms.NumericUpDown()
        Me.cbExtendedUIHoverTime = New System.Windows.Forms.CheckBox()
        Me.cbTaskbarThumbnailSize = New System.Windows.Forms.CheckBox()
        Me.lblYPix = New System.Windows.Forms.Label()
        Me.lblXPix = New System.Windows.Forms.Label()
        Me.lblWindowSizePix = New System.Windows.Forms.Label()
        Me.lblThumDelayMS = New System.Windows.Forms.Label()
        Me.stiTaskBar = New DevComponents.DotNetBar.SuperTabItem()
        Me.stcpNotification = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.btnxSettingsNotifications = New DevComponents.DotNetBar.ButtonX()
        Me.nudTaskbarPeopleCapacity = New System.Windows.Forms.NumericUpDown()
        Me.cmbReplaceVan = New System.Windows.Forms.ComboBox()
        Me.cbNoTrayItemsDisplay = New System.Windows.Forms.CheckBox()
        Me.grbNotifyIcon = New System.Windows.Forms.GroupBox()
        Me.cbEnableAutoTray = New System.Windows.Forms.CheckBox()
        Me.cbNoAutoTrayNotify = New System.Windows.Forms.CheckBox()
        Me.stiNotification = New DevComponents.DotNetBar.SuperTabItem()
        Me.stcpExplorer1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.btnxFolderOptionsGeneral = New DevComponents.DotNetBar.ButtonX()
        Me.gbRibbon = New System.Windows.Forms.GroupBox()
        Me.cmbExplorerRibbonStartsMinimized = New System.Windows.Forms.ComboBox()
        Me.gbFolderView = New System.Windows.Forms.GroupBox()
        Me.btnXResetAllFolders = New DevComponents.DotNetBar.ButtonX()
        Me.cmbAutoArrange = New System.Windows.Forms.ComboBox()
        Me.cbFolderType = New System.Windows.Forms.ComboBox()
        Me.grbDisableThumbnails = New System.Windows.Forms.GroupBox()
        Me.cbThumbnailBorder = New System.Windows.Forms.ComboBox()
        Me.stiExplorer1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.stcpDesktop = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.btnxSettingsSystemMultitasking = New DevComponents.DotNetBar.ButtonX()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboAltTabGrid_backgroundPercent = New System.Windows.Forms.ComboBox()
        Me.cboAltTabBackgroundDimmingLayer_percent = New System.Windows.Forms.ComboBox()
        Me.cbNoDesktop = New System.Windows.Forms.CheckBox()
        Me.stiDesktop = New DevComponents.DotNetBar.SuperTabItem()
        Me.stcpStart = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.btnxSettingsStart = New DevComponents.DotNetBar.ButtonX()
        Me.btnxWindowsAppSettings = New DevComponents.DotNetBar.ButtonX()
        Me.btnxStartMenuManager = New DevComponents.DotNetBar.ButtonX()
        Me.gbTile = New System.Windows.Forms.GroupBox()
        Me.gbPowerMenu = New System.Windows.Forms.GroupBox()
        Me.cbDisableSleepOption = New System.Windows.Forms.CheckBox()
        Me.cbShowHibernateOption = New System.Windows.Forms.CheckBox()
        Me.stiStart = New DevComponents.DotNetBar.SuperTabItem()
        Me.stcpExplorer2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.btnxFolderOptionsView = New DevComponents.DotNetBar.ButtonX()
        Me.gbOthers = New System.Windows.Forms.GroupBox()
        Me.tbCopyNameTemplateSuffix = New System.Windows.Forms.TextBox()
        Me.lblCopyNameTemplate = New System.Windows.Forms.Label()
        Me.tbCopyNameTemplatePrefix = New System.Windows.Forms.TextBox()
        Me.tbRenameNameTemplate = New System.Windows.Forms.TextBox()
        Me.gbSecurity = New System.Windows.Forms.GroupBox()
        Me.cbcbFilePropertiesTab = New PresentationControls.CheckBoxComboBox()
        Me.cbNoFolderOptions = New System.Windows.Forms.CheckBox()
        Me.grbDisableFolderOption = New System.Windows.Forms.GroupBox()
        Me.grbContextMenu = New System.Windows.Forms.GroupBox()
        Me.nudMultipleInvokePromptMinimum = New System.Windows.Forms.NumericUpDown()
        Me.gbAppearance = New System.Windows.Forms.GroupBox()
        Me.cbShowDriveLettersFirst = New System.Windows.Forms.ComboBox()
        Me.chkShowDriveLettersFirst = New System.Windows.Forms.CheckBox()
        Me.stiExplorer2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.btnxCompatibilityManager = New DevComponents.DotNetBar.ButtonX()
        Me.gbQAT.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.stcpSystem.SuspendLayout()
        Me.epOtherOptions.SuspendLayout()
        Me.gbKeyboard.SuspendLayout()
        Me.gbMouse.SuspendLayout()
        CType(Me.nudMouseHoverTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSystem.SuspendLayout()
        CType(Me.nudDragDropSensitivity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMenuShowDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMessageDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbPowerSettings.SuspendLayout()
        Me.stcpTaskbar.SuspendLayout()
        Me.grbDisableTaskbarCM.SuspendLayout()
        Me.grbLockTaskbar.SuspendLayout()
        Me.grbThumbnailPreview.SuspendLayout()
        CType(Me.nudNumThumbnails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudExtendedUIHoverTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudThumbSpacingYPx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudThumbSpacingXPx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTaskbarThumbnailSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stcpNotification.SuspendLayout()
        CType(Me.nudTaskbarPeopleCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbNotifyIcon.SuspendLayout()
        Me.stcpExplorer1.SuspendLayout()
        Me.gbRibbon.SuspendLayout()
        Me.gbFolderView.SuspendLayout()
        Me.grbDisableThumbnails.SuspendLayout()
        Me.stcpDesktop.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.stcpStart.SuspendLayout()
        Me.gbTile.SuspendLayout()
        Me.gbPowerMenu.SuspendLayout()
        Me.stcpExplorer2.SuspendLayout()
        Me.gbOthers.SuspendLayout()
        Me.gbSecurity.SuspendLayout()
        Me.grbDisableFolderOption.SuspendLayout()
        Me.grbContextMenu.SuspendLayout()
        CType(Me.nudMultipleInvokePromptMinimum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbAppearance.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnXRestore
        '
        Me.btnXRestore.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXRestore.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXRestore.Location = New System.Drawing.Point(537, 7)
        Me.btnXRestore.Name = "btnXRestore"
        Me.btnXRestore.Size = New System.Drawing.Size(86, 30)
        Me.btnXRestore.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXRestore.TabIndex = 210
        Me.btnXRestore.Text = "Restore"
        '
        'btnXCancel
        '
        Me.btnXCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnXCancel.Location = New System.Drawing.Point(721, 7)
        Me.btnXCancel.Name = "btnXCancel"
        Me.btnXCancel.Size = New System.Drawing.Size(86, 30)
        Me.btnXCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXCancel.TabIndex = 212
        Me.btnXCancel.Text = "Cancel"
        '
        'btnXSave
        '
        Me.btnXSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXSave.Location = New System.Drawing.Point(629, 7)
        Me.btnXSave.Name = "btnXSave"
        Me.btnXSave.Size = New System.Drawing.Size(86, 30)
        Me.btnXSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXSave.TabIndex = 211
        Me.btnXSave.Text = "Save"
        '
        'ilDesktopIcon
        '
        Me.ilDesktopIcon.ImageStream = CType(resources.GetObject("ilDesktopIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilDesktopIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.ilDesktopIcon.Images.SetKeyName(0, "untuk system icon.png")
        '
        'cmsDateFormat
        '
        Me.cmsDateFormat.Name = "cmsMyComputer"
        Me.cmsDateFormat.Size = New System.Drawing.Size(61, 4)
        '
        'cbNoWinKeys
        '
        Me.cbNoWinKeys.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbNoWinKeys, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbNoWinKeys, "Disables the use of Windows keys, such as with Windows+M or Windows+Break. This ma" &
                "kes security more difficult to enforce.")
        Me.cbNoWinKeys.Location = New System.Drawing.Point(18, 31)
        Me.cbNoWinKeys.Name = "cbNoWinKeys"
        Me.cbNoWinKeys.Size = New System.Drawing.Size(189, 19)
        Me.cbNoWinKeys.TabIndex = 0
        Me.cbNoWinKeys.Text = "Disable Windows Key Shortcuts"
        Me.cbNoWinKeys.UseVisualStyleBackColor = True
        '
        'cbDisableSystemKeys
        '
        Me.cbDisableSystemKeys.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbDisableSystemKeys, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbDisableSystemKeys, "Allows you to disable system and function keys")
        Me.cbDisableSystemKeys.Location = New System.Drawing.Point(400, 31)
        Me.cbDisableSystemKeys.Name = "cbDisableSystemKeys"
        Me.cbDisableSystemKeys.Size = New System.Drawing.Size(130, 19)
        Me.cbDisableSystemKeys.TabIndex = 1
        Me.cbDisableSystemKeys.Text = "Disable System Keys"
        Me.cbDisableSystemKeys.UseVisualStyleBackColor = True
        '
        'cbMouseHoverTime
        '
        Me.cbMouseHoverTime.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbMouseHoverTime, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbMouseHoverTime, "The time the mouse pointer must pause on an item before it is selected.If the opt" &
                "ion is disabled, it means to set the default value(400 milliseconds)")
        Me.cbMouseHoverTime.Location = New System.Drawing.Point(18, 32)
        Me.cbMouseHoverTime.Name = "cbMouseHoverTime"
        Me.cbMouseHoverTime.Size = New System.Drawing.Size(125, 19)
        Me.cbMouseHoverTime.TabIndex = 0
        Me.cbMouseHoverTime.Text = "Mouse Hover Time"
        Me.cbMouseHoverTime.UseVisualStyleBackColor = True
        '
        'cbImmersiveContextMenu
        '
        Me.cbImmersiveContextMenu.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbImmersiveContextMenu, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbImmersiveContextMenu, resources.GetString("cbImmersiveContextMenu.BalloonText"))
        Me.cbImmersiveContextMenu.Location = New System.Drawing.Point(13, 125)
        Me.cbImmersiveContextMenu.Name = "cbImmersiveContextMenu"
        Me.cbImmersiveContextMenu.Size = New System.Drawing.Size(176, 19)
        Me.cbImmersiveContextMenu.TabIndex = 10
        Me.cbImmersiveContextMenu.Text = "Legacy Context Menu Style"
        Me.cbImmersiveContextMenu.UseVisualStyleBackColor = True
        '
        'cbMenuShowDelay
        '
        Me.cbMenuShowDelay.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbMenuShowDelay, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbMenuShowDelay, resources.GetString("cbMenuShowDelay.BalloonText"))
        Me.cbMenuShowDelay.Location = New System.Drawing.Point(408, 92)
        Me.cbMenuShowDelay.Name = "cbMenuShowDelay"
        Me.cbMenuShowDelay.Size = New System.Drawing.Size(146, 19)
        Me.cbMenuShowDelay.TabIndex = 7
        Me.cbMenuShowDelay.Text = "Menu Show Delay"
        Me.cbMenuShowDelay.UseVisualStyleBackColor = True
        '
        'cbNoLockScreen
        '
        Me.cbNoLockScreen.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbNoLockScreen, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbNoLockScreen, resources.GetString("cbNoLockScreen.BalloonText"))
        Me.cbNoLockScreen.Location = New System.Drawing.Point(408, 59)
        Me.cbNoLockScreen.Name = "cbNoLockScreen"
        Me.cbNoLockScreen.Size = New System.Drawing.Size(150, 19)
        Me.cbNoLockScreen.TabIndex = 3
        Me.cbNoLockScreen.Text = "Disable Lock Screen"
        Me.cbNoLockScreen.UseVisualStyleBackColor = True
        '
        'cbMessageDuration
        '
        Me.cbMessageDuration.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbMessageDuration, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbMessageDuration, resources.GetString("cbMessageDuration.BalloonText"))
        Me.cbMessageDuration.Location = New System.Drawing.Point(13, 92)
        Me.cbMessageDuration.Name = "cbMessageDuration"
        Me.cbMessageDuration.Size = New System.Drawing.Size(143, 19)
        Me.cbMessageDuration.TabIndex = 4
        Me.cbMessageDuration.Text = "Message Duration"
        Me.cbMessageDuration.UseVisualStyleBackColor = True
        '
        'cbNtfsEnableLastAccessUpdate
        '
        Me.cbNtfsEnableLastAccessUpdate.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbNtfsEnableLastAccessUpdate, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbNtfsEnableLastAccessUpdate, resources.GetString("cbNtfsEnableLastAccessUpdate.BalloonText"))
        Me.cbNtfsEnableLastAccessUpdate.Location = New System.Drawing.Point(408, 26)
        Me.cbNtfsEnableLastAccessUpdate.Name = "cbNtfsEnableLastAccessUpdate"
        Me.cbNtfsEnableLastAccessUpdate.Size = New System.Drawing.Size(235, 19)
        Me.cbNtfsEnableLastAccessUpdate.TabIndex = 1
        Me.cbNtfsEnableLastAccessUpdate.Text = "Allow System Last Access Update"
        Me.cbNtfsEnableLastAccessUpdate.UseVisualStyleBackColor = True
        '
        'cbVerboseStatus
        '
        Me.cbVerboseStatus.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbVerboseStatus, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbVerboseStatus, "Displays detailed status information during startup, shutdown, logon, and logoff." &
                "  Because these processes may take several minutes to complete, verbose status me" &
                "ssages provide more information about what's happening.")
        Me.cbVerboseStatus.Location = New System.Drawing.Point(13, 26)
        Me.cbVerboseStatus.Name = "cbVerboseStatus"
        Me.cbVerboseStatus.Size = New System.Drawing.Size(193, 19)
        Me.cbVerboseStatus.TabIndex = 0
        Me.cbVerboseStatus.Text = "Display Verbose Boot Messages"
        Me.cbVerboseStatus.UseVisualStyleBackColor = True
        '
        'cbUserDuckingPreference
        '
        Me.cbUserDuckingPreference.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbUserDuckingPreference, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbUserDuckingPreference, "Tell Windows what actions to take on your system when Windows detects communicati" &
                "on activities")
        Me.cbUserDuckingPreference.Location = New System.Drawing.Point(13, 59)
        Me.cbUserDuckingPreference.Name = "cbUserDuckingPreference"
        Me.cbUserDuckingPreference.Size = New System.Drawing.Size(210, 19)
        Me.cbUserDuckingPreference.TabIndex = 2
        Me.cbUserDuckingPreference.Text = "Set User Ducking Preference"
        Me.cbUserDuckingPreference.UseVisualStyleBackColor = True
        '
        'cbAwayModeEnabled
        '
        Me.cbAwayModeEnabled.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbAwayModeEnabled, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbAwayModeEnabled, resources.GetString("cbAwayModeEnabled.BalloonText"))
        Me.cbAwayModeEnabled.Location = New System.Drawing.Point(13, 31)
        Me.cbAwayModeEnabled.Name = "cbAwayModeEnabled"
        Me.cbAwayModeEnabled.Size = New System.Drawing.Size(210, 19)
        Me.cbAwayModeEnabled.TabIndex = 0
        Me.cbAwayModeEnabled.Text = "Disable Sleep State after Hibernate"
        Me.cbAwayModeEnabled.UseVisualStyleBackColor = True
        '
        'cbDisableHibernate
        '
        Me.cbDisableHibernate.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbDisableHibernate, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbDisableHibernate, resources.GetString("cbDisableHibernate.BalloonText"))
        Me.cbDisableHibernate.Location = New System.Drawing.Point(408, 31)
        Me.cbDisableHibernate.Name = "cbDisableHibernate"
        Me.cbDisableHibernate.Size = New System.Drawing.Size(159, 19)
        Me.cbDisableHibernate.TabIndex = 1
        Me.cbDisableHibernate.Text = "Disable Hibernation"
        Me.cbDisableHibernate.UseVisualStyleBackColor = True
        '
        'cbTaskbarPeopleCapacity
        '
        Me.cbTaskbarPeopleCapacity.AutoSize = True
        Me.cbTaskbarPeopleCapacity.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbTaskbarPeopleCapacity, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbTaskbarPeopleCapacity, "Set the maximum number of people icons you want to display in taskbar simultaneou" &
                "sly.")
        Me.cbTaskbarPeopleCapacity.Location = New System.Drawing.Point(17, 266)
        Me.cbTaskbarPeopleCapacity.Name = "cbTaskbarPeopleCapacity"
        Me.cbTaskbarPeopleCapacity.Size = New System.Drawing.Size(361, 19)
        Me.cbTaskbarPeopleCapacity.TabIndex = 9
        Me.cbTaskbarPeopleCapacity.Text = "Set Maximum number of people icons that displays in the taskbar"
        Me.cbTaskbarPeopleCapacity.UseVisualStyleBackColor = False
        '
        'cbShowSecondsInSystemClock
        '
        Me.cbShowSecondsInSystemClock.AutoSize = True
        Me.cbShowSecondsInSystemClock.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbShowSecondsInSystemClock, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbShowSecondsInSystemClock, "Display a seconds values in the taskbar's system clock." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This polic" &
                "y enables users to display the seconds places in the system clock. If you disabl" &
                "e or do not configure this policy, seconds places are not displayed.")
        Me.cbShowSecondsInSystemClock.Location = New System.Drawing.Point(17, 198)
        Me.cbShowSecondsInSystemClock.Name = "cbShowSecondsInSystemClock"
        Me.cbShowSecondsInSystemClock.Size = New System.Drawing.Size(214, 19)
        Me.cbShowSecondsInSystemClock.TabIndex = 6
        Me.cbShowSecondsInSystemClock.Text = "Show Clock Seconds on Taskbar"
        Me.cbShowSecondsInSystemClock.UseVisualStyleBackColor = False
        '
        'cbDisableNotificationCenter
        '
        Me.cbDisableNotificationCenter.AutoSize = True
        Me.cbDisableNotificationCenter.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbDisableNotificationCenter, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbDisableNotificationCenter, resources.GetString("cbDisableNotificationCenter.BalloonText"))
        Me.cbDisableNotificationCenter.Location = New System.Drawing.Point(17, 130)
        Me.cbDisableNotificationCenter.Name = "cbDisableNotificationCenter"
        Me.cbDisableNotificationCenter.Size = New System.Drawing.Size(140, 19)
        Me.cbDisableNotificationCenter.TabIndex = 2
        Me.cbDisableNotificationCenter.Text = "Disable Notification"
        Me.cbDisableNotificationCenter.UseVisualStyleBackColor = False
        '
        'cbReplaceVan
        '
        Me.cbReplaceVan.AutoSize = True
        Me.cbReplaceVan.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbReplaceVan, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbReplaceVan, resources.GetString("cbReplaceVan.BalloonText"))
        Me.cbReplaceVan.Location = New System.Drawing.Point(17, 232)
        Me.cbReplaceVan.Name = "cbReplaceVan"
        Me.cbReplaceVan.Size = New System.Drawing.Size(177, 19)
        Me.cbReplaceVan.TabIndex = 7
        Me.cbReplaceVan.Text = "Taskbar People Icon"
        Me.cbReplaceVan.UseVisualStyleBackColor = False
        '
        'cbToastDisabled
        '
        Me.cbToastDisabled.AutoSize = True
        Me.cbToastDisabled.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbToastDisabled, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbToastDisabled, "Prevents toast popups from displaying toasts on the lock screen or by using APIs." &
                " ")
        Me.cbToastDisabled.Location = New System.Drawing.Point(419, 130)
        Me.cbToastDisabled.Name = "cbToastDisabled"
        Me.cbToastDisabled.Size = New System.Drawing.Size(175, 19)
        Me.cbToastDisabled.TabIndex = 3
        Me.cbToastDisabled.Text = "Disable Notification Tost"
        Me.cbToastDisabled.UseVisualStyleBackColor = False
        '
        'cbHideTouchKeyboard
        '
        Me.cbHideTouchKeyboard.AutoSize = True
        Me.cbHideTouchKeyboard.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbHideTouchKeyboard, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbHideTouchKeyboard, "When disabled, automatic display of the touch keyboard will be turned off.")
        Me.cbHideTouchKeyboard.Location = New System.Drawing.Point(419, 164)
        Me.cbHideTouchKeyboard.Name = "cbHideTouchKeyboard"
        Me.cbHideTouchKeyboard.Size = New System.Drawing.Size(178, 19)
        Me.cbHideTouchKeyboard.TabIndex = 5
        Me.cbHideTouchKeyboard.Text = "Hide Touch Keyboard"
        Me.cbHideTouchKeyboard.UseVisualStyleBackColor = False
        '
        'cbShowWDIcon
        '
        Me.cbShowWDIcon.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbShowWDIcon, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbShowWDIcon, resources.GetString("cbShowWDIcon.BalloonText"))
        Me.cbShowWDIcon.Location = New System.Drawing.Point(14, 64)
        Me.cbShowWDIcon.Name = "cbShowWDIcon"
        Me.cbShowWDIcon.Size = New System.Drawing.Size(184, 19)
        Me.cbShowWDIcon.TabIndex = 2
        Me.cbShowWDIcon.Text = "Windows Defender Icon"
        Me.cbShowWDIcon.UseVisualStyleBackColor = True
        '
        'cbEnableMtcUvc
        '
        Me.cbEnableMtcUvc.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbEnableMtcUvc, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbEnableMtcUvc, "Enables MTCUVC to appear in the notification area.")
        Me.cbEnableMtcUvc.Location = New System.Drawing.Point(409, 64)
        Me.cbEnableMtcUvc.Name = "cbEnableMtcUvc"
        Me.cbEnableMtcUvc.Size = New System.Drawing.Size(171, 19)
        Me.cbEnableMtcUvc.TabIndex = 3
        Me.cbEnableMtcUvc.Text = "Enable MTCUVC Media"
        Me.cbEnableMtcUvc.UseVisualStyleBackColor = True
        '
        'cbTaskbarNoNotification
        '
        Me.cbTaskbarNoNotification.AutoSize = True
        Me.cbTaskbarNoNotification.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbTaskbarNoNotification, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbTaskbarNoNotification, "Removes the Action Center icon, the Devices and Printers icon, the volume control" &
                " icon, and the network icon from the system notification area.")
        Me.cbTaskbarNoNotification.Location = New System.Drawing.Point(17, 164)
        Me.cbTaskbarNoNotification.Name = "cbTaskbarNoNotification"
        Me.cbTaskbarNoNotification.Size = New System.Drawing.Size(220, 19)
        Me.cbTaskbarNoNotification.TabIndex = 4
        Me.cbTaskbarNoNotification.Text = "Disable Taskbar Notification Icons"
        Me.cbTaskbarNoNotification.UseVisualStyleBackColor = False
        '
        'cbNoPinningToTaskbar
        '
        Me.cbNoPinningToTaskbar.AutoSize = True
        Me.cbNoPinningToTaskbar.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbNoPinningToTaskbar, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbNoPinningToTaskbar, "Prevents users from adding or removing toolbars.")
        Me.cbNoPinningToTaskbar.Location = New System.Drawing.Point(17, 78)
        Me.cbNoPinningToTaskbar.Name = "cbNoPinningToTaskbar"
        Me.cbNoPinningToTaskbar.Size = New System.Drawing.Size(195, 19)
        Me.cbNoPinningToTaskbar.TabIndex = 4
        Me.cbNoPinningToTaskbar.Text = "Disable Pin Toolbar to Taskbar"
        Me.cbNoPinningToTaskbar.UseVisualStyleBackColor = False
        '
        'cbShowTaskViewButton
        '
        Me.cbShowTaskViewButton.AutoSize = True
        Me.cbShowTaskViewButton.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbShowTaskViewButton, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbShowTaskViewButton, resources.GetString("cbShowTaskViewButton.BalloonText"))
        Me.cbShowTaskViewButton.Location = New System.Drawing.Point(411, 78)
        Me.cbShowTaskViewButton.Name = "cbShowTaskViewButton"
        Me.cbShowTaskViewButton.Size = New System.Drawing.Size(143, 19)
        Me.cbShowTaskViewButton.TabIndex = 5
        Me.cbShowTaskViewButton.Text = "Show Task View Icon"
        Me.cbShowTaskViewButton.UseVisualStyleBackColor = False
        '
        'cbNoTaskGrouping
        '
        Me.cbNoTaskGrouping.AutoSize = True
        Me.cbNoTaskGrouping.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbNoTaskGrouping, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbNoTaskGrouping, "This feature doesn't work when the Explorer SE DLL is not loaded.")
        Me.cbNoTaskGrouping.Location = New System.Drawing.Point(17, 45)
        Me.cbNoTaskGrouping.Name = "cbNoTaskGrouping"
        Me.cbNoTaskGrouping.Size = New System.Drawing.Size(199, 19)
        Me.cbNoTaskGrouping.TabIndex = 2
        Me.cbNoTaskGrouping.Text = "Disable Taskbar Grouping"
        Me.cbNoTaskGrouping.UseVisualStyleBackColor = False
        '
        'cbTaskbarLockAll
        '
        Me.cbTaskbarLockAll.AutoSize = True
        Me.cbTaskbarLockAll.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbTaskbarLockAll, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbTaskbarLockAll, resources.GetString("cbTaskbarLockAll.BalloonText"))
        Me.cbTaskbarLockAll.Location = New System.Drawing.Point(18, 12)
        Me.cbTaskbarLockAll.Name = "cbTaskbarLockAll"
        Me.cbTaskbarLockAll.Size = New System.Drawing.Size(152, 19)
        Me.cbTaskbarLockAll.TabIndex = 0
        Me.cbTaskbarLockAll.Text = "Disable Taskbar Changes"
        Me.cbTaskbarLockAll.UseVisualStyleBackColor = False
        '
        'cbDisableTaskbarThumbnailPreview
        '
        Me.cbDisableTaskbarThumbnailPreview.AutoSize = True
        Me.cbDisableTaskbarThumbnailPreview.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbDisableTaskbarThumbnailPreview, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbDisableTaskbarThumbnailPreview, "Do not show previews when hovering over thumbnails in the superbar.")
        Me.cbDisableTaskbarThumbnailPreview.Location = New System.Drawing.Point(19, 255)
        Me.cbDisableTaskbarThumbnailPreview.Name = "cbDisableTaskbarThumbnailPreview"
        Me.cbDisableTaskbarThumbnailPreview.Size = New System.Drawing.Size(208, 19)
        Me.cbDisableTaskbarThumbnailPreview.TabIndex = 13
        Me.cbDisableTaskbarThumbnailPreview.Text = "Disable Thumbnail Live Preview"
        Me.cbDisableTaskbarThumbnailPreview.UseVisualStyleBackColor = False
        '
        'cbTaskbarNoPinnedList
        '
        Me.cbTaskbarNoPinnedList.AutoSize = True
        Me.cbTaskbarNoPinnedList.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbTaskbarNoPinnedList, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbTaskbarNoPinnedList, resources.GetString("cbTaskbarNoPinnedList.BalloonText"))
        Me.cbTaskbarNoPinnedList.Location = New System.Drawing.Point(411, 45)
        Me.cbTaskbarNoPinnedList.Name = "cbTaskbarNoPinnedList"
        Me.cbTaskbarNoPinnedList.Size = New System.Drawing.Size(200, 19)
        Me.cbTaskbarNoPinnedList.TabIndex = 3
        Me.cbTaskbarNoPinnedList.Text = "Hide Pin Shortcut to Taskbar"
        Me.cbTaskbarNoPinnedList.UseVisualStyleBackColor = False
        '
        'cbLastActiveClick
        '
        Me.cbLastActiveClick.AutoSize = True
        Me.cbLastActiveClick.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbLastActiveClick, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbLastActiveClick, resources.GetString("cbLastActiveClick.BalloonText"))
        Me.cbLastActiveClick.Location = New System.Drawing.Point(411, 12)
        Me.cbLastActiveClick.Name = "cbLastActiveClick"
        Me.cbLastActiveClick.Size = New System.Drawing.Size(175, 19)
        Me.cbLastActiveClick.TabIndex = 1
        Me.cbLastActiveClick.Text = "Last Window Active Click"
        Me.cbLastActiveClick.UseVisualStyleBackColor = False
        '
        'cbNumThumbnails
        '
        Me.cbNumThumbnails.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbNumThumbnails, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbNumThumbnails, resources.GetString("cbNumThumbnails.BalloonText"))
        Me.cbNumThumbnails.Location = New System.Drawing.Point(14, 102)
        Me.cbNumThumbnails.Name = "cbNumThumbnails"
        Me.cbNumThumbnails.Size = New System.Drawing.Size(129, 19)
        Me.cbNumThumbnails.TabIndex = 12
        Me.cbNumThumbnails.Text = "Thumbnail Count"
        Me.cbNumThumbnails.UseVisualStyleBackColor = True
        '
        'cbThumbSpacingYPx
        '
        Me.cbThumbSpacingYPx.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbThumbSpacingYPx, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbThumbSpacingYPx, "Range is 0-512.")
        Me.cbThumbSpacingYPx.Location = New System.Drawing.Point(404, 68)
        Me.cbThumbSpacingYPx.Name = "cbThumbSpacingYPx"
        Me.cbThumbSpacingYPx.Size = New System.Drawing.Size(129, 19)
        Me.cbThumbSpacingYPx.TabIndex = 9
        Me.cbThumbSpacingYPx.Text = "Thumbnail Y Spacing"
        Me.cbThumbSpacingYPx.UseVisualStyleBackColor = True
        '
        'cbThumbSpacingXPx
        '
        Me.cbThumbSpacingXPx.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbThumbSpacingXPx, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbThumbSpacingXPx, "Range is 0-512.")
        Me.cbThumbSpacingXPx.Location = New System.Drawing.Point(14, 68)
        Me.cbThumbSpacingXPx.Name = "cbThumbSpacingXPx"
        Me.cbThumbSpacingXPx.Size = New System.Drawing.Size(129, 19)
        Me.cbThumbSpacingXPx.TabIndex = 6
        Me.cbThumbSpacingXPx.Text = "Thumbnail X Spacing"
        Me.cbThumbSpacingXPx.UseVisualStyleBackColor = True
        '
        'cbAltTabGrid_backgroundPercent
        '
        Me.cbAltTabGrid_backgroundPercent.AutoSize = True
        Me.cbAltTabGrid_backgroundPercent.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbAltTabGrid_backgroundPercent, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbAltTabGrid_backgroundPercent, resources.GetString("cbAltTabGrid_backgroundPercent.BalloonText"))
        Me.cbAltTabGrid_backgroundPercent.Location = New System.Drawing.Point(17, 110)
        Me.cbAltTabGrid_backgroundPercent.Name = "cbAltTabGrid_backgroundPercent"
        Me.cbAltTabGrid_backgroundPercent.Size = New System.Drawing.Size(272, 19)
        Me.cbAltTabGrid_backgroundPercent.TabIndex = 4
        Me.cbAltTabGrid_backgroundPercent.Text = "Alt Tab Thumbnail Background Opacity"
        Me.cbAltTabGrid_backgroundPercent.UseVisualStyleBackColor = False
        '
        'cbAltTabBackgroundDimmingLayer_percent
        '
        Me.cbAltTabBackgroundDimmingLayer_percent.AutoSize = True
        Me.cbAltTabBackgroundDimmingLayer_percent.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbAltTabBackgroundDimmingLayer_percent, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbAltTabBackgroundDimmingLayer_percent, resources.GetString("cbAltTabBackgroundDimmingLayer_percent.BalloonText"))
        Me.cbAltTabBackgroundDimmingLayer_percent.Location = New System.Drawing.Point(17, 71)
        Me.cbAltTabBackgroundDimmingLayer_percent.Name = "cbAltTabBackgroundDimmingLayer_percent"
        Me.cbAltTabBackgroundDimmingLayer_percent.Size = New System.Drawing.Size(248, 19)
        Me.cbAltTabBackgroundDimmingLayer_percent.TabIndex = 2
        Me.cbAltTabBackgroundDimmingLayer_percent.Text = "Alt Tab Desktop Background Opacity"
        Me.cbAltTabBackgroundDimmingLayer_percent.UseVisualStyleBackColor = False
        '
        'cbAltTabWallpaper
        '
        Me.cbAltTabWallpaper.AutoSize = True
        Me.cbAltTabWallpaper.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbAltTabWallpaper, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbAltTabWallpaper, "Show the desktop wallpaper behind the Alt+Tab window instead of a dimmed backgrou" &
                "nd.")
        Me.cbAltTabWallpaper.Location = New System.Drawing.Point(410, 32)
        Me.cbAltTabWallpaper.Name = "cbAltTabWallpaper"
        Me.cbAltTabWallpaper.Size = New System.Drawing.Size(218, 19)
        Me.cbAltTabWallpaper.TabIndex = 1
        Me.cbAltTabWallpaper.Text = "Alt Tab Desktop Background"
        Me.cbAltTabWallpaper.UseVisualStyleBackColor = False
        '
        'cbAltTabSettings
        '
        Me.cbAltTabSettings.AutoSize = True
        Me.cbAltTabSettings.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbAltTabSettings, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbAltTabSettings, "When disabled, Windows 10 default visual effect will be applied.")
        Me.cbAltTabSettings.Location = New System.Drawing.Point(17, 32)
        Me.cbAltTabSettings.Name = "cbAltTabSettings"
        Me.cbAltTabSettings.Size = New System.Drawing.Size(228, 19)
        Me.cbAltTabSettings.TabIndex = 0
        Me.cbAltTabSettings.Text = "Modify Alt Tab Visual Effects"
        Me.cbAltTabSettings.UseVisualStyleBackColor = False
        '
        'cbRemoveShortcutShield
        '
        Me.cbRemoveShortcutShield.AutoSize = True
        Me.cbRemoveShortcutShield.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbRemoveShortcutShield, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbRemoveShortcutShield, "Specify the string that will be appended to shortcuts pointing to programs that r" &
                "equire elevation.")
        Me.cbRemoveShortcutShield.Location = New System.Drawing.Point(17, 55)
        Me.cbRemoveShortcutShield.Name = "cbRemoveShortcutShield"
        Me.cbRemoveShortcutShield.Size = New System.Drawing.Size(171, 19)
        Me.cbRemoveShortcutShield.TabIndex = 2
        Me.cbRemoveShortcutShield.Text = "Remove Shortcut Shield"
        Me.cbRemoveShortcutShield.UseVisualStyleBackColor = True
        '
        'cbEnablePreviewDesktop
        '
        Me.cbEnablePreviewDesktop.AutoSize = True
        Me.cbEnablePreviewDesktop.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbEnablePreviewDesktop, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbEnablePreviewDesktop, "This function works only when Desktop Composition is enabled. This feature simply" &
                " makes the windows completely transparent while leaving the frames visible.")
        Me.cbEnablePreviewDesktop.Location = New System.Drawing.Point(17, 92)
        Me.cbEnablePreviewDesktop.Name = "cbEnablePreviewDesktop"
        Me.cbEnablePreviewDesktop.Size = New System.Drawing.Size(193, 19)
        Me.cbEnablePreviewDesktop.TabIndex = 4
        Me.cbEnablePreviewDesktop.Text = "Enable Aero Peek Desktop"
        Me.cbEnablePreviewDesktop.UseVisualStyleBackColor = True
        '
        'cbLink
        '
        Me.cbLink.AutoSize = True
        Me.cbLink.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbLink, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbLink, "Removes the "" - Shortcut"" text that is appended to the names of newly created sh" &
                "ortcuts.")
        Me.cbLink.Location = New System.Drawing.Point(420, 55)
        Me.cbLink.Name = "cbLink"
        Me.cbLink.Size = New System.Drawing.Size(170, 19)
        Me.cbLink.TabIndex = 3
        Me.cbLink.Text = "Remove Shortcut Text"
        Me.cbLink.UseVisualStyleBackColor = True
        '
        'cbRemoveShortcutArrow
        '
        Me.cbRemoveShortcutArrow.AutoSize = True
        Me.cbRemoveShortcutArrow.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbRemoveShortcutArrow, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbRemoveShortcutArrow, "Removes the arrow icon from shortcut icons.")
        Me.cbRemoveShortcutArrow.Location = New System.Drawing.Point(420, 18)
        Me.cbRemoveShortcutArrow.Name = "cbRemoveShortcutArrow"
        Me.cbRemoveShortcutArrow.Size = New System.Drawing.Size(170, 19)
        Me.cbRemoveShortcutArrow.TabIndex = 1
        Me.cbRemoveShortcutArrow.Text = "Remove Shortcut Arrow"
        Me.cbRemoveShortcutArrow.UseVisualStyleBackColor = True
        '
        'cbPaintDesktopVersion
        '
        Me.cbPaintDesktopVersion.AutoSize = True
        Me.cbPaintDesktopVersion.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbPaintDesktopVersion, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbPaintDesktopVersion, "Customize display strings on the desktop.")
        Me.cbPaintDesktopVersion.Location = New System.Drawing.Point(17, 18)
        Me.cbPaintDesktopVersion.Name = "cbPaintDesktopVersion"
        Me.cbPaintDesktopVersion.Size = New System.Drawing.Size(211, 19)
        Me.cbPaintDesktopVersion.TabIndex = 0
        Me.cbPaintDesktopVersion.Text = "Enable Build and Edition Text"
        Me.cbPaintDesktopVersion.UseVisualStyleBackColor = True
        '
        'cbNoTileApplicationNotification
        '
        Me.cbNoTileApplicationNotification.AutoSize = True
        Me.cbNoTileApplicationNotification.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbNoTileApplicationNotification, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbNoTileApplicationNotification, resources.GetString("cbNoTileApplicationNotification.BalloonText"))
        Me.cbNoTileApplicationNotification.Location = New System.Drawing.Point(413, 30)
        Me.cbNoTileApplicationNotification.Name = "cbNoTileApplicationNotification"
        Me.cbNoTileApplicationNotification.Size = New System.Drawing.Size(114, 19)
        Me.cbNoTileApplicationNotification.TabIndex = 1
        Me.cbNoTileApplicationNotification.Text = "Disable Tile"
        Me.cbNoTileApplicationNotification.UseVisualStyleBackColor = True
        '
        'cbNoUninstallFromStart
        '
        Me.cbNoUninstallFromStart.AutoSize = True
        Me.cbNoUninstallFromStart.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbNoUninstallFromStart, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbNoUninstallFromStart, "Control no Uninstall from start option")
        Me.cbNoUninstallFromStart.Location = New System.Drawing.Point(15, 30)
        Me.cbNoUninstallFromStart.Name = "cbNoUninstallFromStart"
        Me.cbNoUninstallFromStart.Size = New System.Drawing.Size(259, 19)
        Me.cbNoUninstallFromStart.TabIndex = 0
        Me.cbNoUninstallFromStart.Text = "Hide ""Uninstall from Start Menu"""
        Me.cbNoUninstallFromStart.UseVisualStyleBackColor = True
        '
        'cbShowRunAsDifferentUserInStart
        '
        Me.cbShowRunAsDifferentUserInStart.AutoSize = True
        Me.cbShowRunAsDifferentUserInStart.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbShowRunAsDifferentUserInStart, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbShowRunAsDifferentUserInStart, "Show the Run As Different User command in the Start menu.")
        Me.cbShowRunAsDifferentUserInStart.Location = New System.Drawing.Point(15, 67)
        Me.cbShowRunAsDifferentUserInStart.Name = "cbShowRunAsDifferentUserInStart"
        Me.cbShowRunAsDifferentUserInStart.Size = New System.Drawing.Size(300, 19)
        Me.cbShowRunAsDifferentUserInStart.TabIndex = 2
        Me.cbShowRunAsDifferentUserInStart.Text = """Run as Different..."" Command in Start Menu"
        Me.cbShowRunAsDifferentUserInStart.UseVisualStyleBackColor = True
        '
        'cbNotShowLockOption
        '
        Me.cbNotShowLockOption.AutoSize = True
        Me.cbNotShowLockOption.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbNotShowLockOption, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbNotShowLockOption, "Do not display the Lock command in Start Menu.")
        Me.cbNotShowLockOption.Location = New System.Drawing.Point(413, 65)
        Me.cbNotShowLockOption.Name = "cbNotShowLockOption"
        Me.cbNotShowLockOption.Size = New System.Drawing.Size(250, 19)
        Me.cbNotShowLockOption.TabIndex = 3
        Me.cbNotShowLockOption.Text = """Lock"" Command in Start Menu"
        Me.cbNotShowLockOption.UseVisualStyleBackColor = True
        '
        'cbDisableStartMenuLogOff
        '
        Me.cbDisableStartMenuLogOff.AutoSize = True
        Me.cbDisableStartMenuLogOff.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbDisableStartMenuLogOff, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbDisableStartMenuLogOff, "If you enable this policy setting, the Log Off item is removed from the Start men" &
                "u.")
        Me.cbDisableStartMenuLogOff.Location = New System.Drawing.Point(15, 65)
        Me.cbDisableStartMenuLogOff.Name = "cbDisableStartMenuLogOff"
        Me.cbDisableStartMenuLogOff.Size = New System.Drawing.Size(169, 19)
        Me.cbDisableStartMenuLogOff.TabIndex = 2
        Me.cbDisableStartMenuLogOff.Text = "Disable Start Menu Log off"
        Me.cbDisableStartMenuLogOff.UseVisualStyleBackColor = True
        '
        'cbCopyNameTemplate
        '
        Me.cbCopyNameTemplate.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbCopyNameTemplate, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbCopyNameTemplate, resources.GetString("cbCopyNameTemplate.BalloonText"))
        Me.cbCopyNameTemplate.Location = New System.Drawing.Point(14, 94)
        Me.cbCopyNameTemplate.Name = "cbCopyNameTemplate"
        Me.cbCopyNameTemplate.Size = New System.Drawing.Size(230, 19)
        Me.cbCopyNameTemplate.TabIndex = 4
        Me.cbCopyNameTemplate.Text = "Copy Name Template (Localized)"
        Me.cbCopyNameTemplate.UseVisualStyleBackColor = True
        '
        'cbRenameNameTemplate
        '
        Me.cbRenameNameTemplate.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbRenameNameTemplate, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbRenameNameTemplate, "Change the default name that File Explorer gives to newly created folders.")
        Me.cbRenameNameTemplate.Location = New System.Drawing.Point(14, 62)
        Me.cbRenameNameTemplate.Name = "cbRenameNameTemplate"
        Me.cbRenameNameTemplate.Size = New System.Drawing.Size(210, 19)
        Me.cbRenameNameTemplate.TabIndex = 2
        Me.cbRenameNameTemplate.Text = "Rename Name Template"
        Me.cbRenameNameTemplate.UseVisualStyleBackColor = True
        '
        'cbTypeAhead
        '
        Me.cbTypeAhead.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbTypeAhead, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbTypeAhead, resources.GetString("cbTypeAhead.BalloonText"))
        Me.cbTypeAhead.Location = New System.Drawing.Point(14, 30)
        Me.cbTypeAhead.Name = "cbTypeAhead"
        Me.cbTypeAhead.Size = New System.Drawing.Size(231, 19)
        Me.cbTypeAhead.TabIndex = 0
        Me.cbTypeAhead.Text = "Disable Incremental Search"
        Me.cbTypeAhead.UseVisualStyleBackColor = True
        '
        'cbAppendCompletion
        '
        Me.cbAppendCompletion.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbAppendCompletion, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbAppendCompletion, resources.GetString("cbAppendCompletion.BalloonText"))
        Me.cbAppendCompletion.Location = New System.Drawing.Point(415, 30)
        Me.cbAppendCompletion.Name = "cbAppendCompletion"
        Me.cbAppendCompletion.Size = New System.Drawing.Size(247, 19)
        Me.cbAppendCompletion.TabIndex = 1
        Me.cbAppendCompletion.Text = "No Auto Complete (Registry Only)"
        Me.cbAppendCompletion.UseVisualStyleBackColor = True
        '
        'cbNoViewContextMenu
        '
        Me.cbNoViewContextMenu.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbNoViewContextMenu, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbNoViewContextMenu, "If you enable this setting, the Explorer context menu for Add/Remove Columns is n" &
                "ot available.")
        Me.cbNoViewContextMenu.Location = New System.Drawing.Point(413, 27)
        Me.cbNoViewContextMenu.Name = "cbNoViewContextMenu"
        Me.cbNoViewContextMenu.Size = New System.Drawing.Size(221, 19)
        Me.cbNoViewContextMenu.TabIndex = 3
        Me.cbNoViewContextMenu.Text = "Hide View Add/Remove Columns"
        '
        'cbFilePropertiesTab
        '
        Me.cbFilePropertiesTab.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbFilePropertiesTab, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbFilePropertiesTab, "Disables one or more tabs in the File Properties dialog box - for example, you ca" &
                "n use this to disable the Description tab.")
        Me.cbFilePropertiesTab.Location = New System.Drawing.Point(14, 99)
        Me.cbFilePropertiesTab.Name = "cbFilePropertiesTab"
        Me.cbFilePropertiesTab.Size = New System.Drawing.Size(146, 19)
        Me.cbFilePropertiesTab.TabIndex = 4
        Me.cbFilePropertiesTab.Text = "Hide File Properties Tab"
        Me.cbFilePropertiesTab.UseVisualStyleBackColor = True
        '
        'cbRemoveShowHiddenFileOption
        '
        Me.cbRemoveShowHiddenFileOption.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbRemoveShowHiddenFileOption, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbRemoveShowHiddenFileOption, "This setting prevents the folder's blank space shortcut menu from appearing.")
        Me.cbRemoveShowHiddenFileOption.Location = New System.Drawing.Point(14, 26)
        Me.cbRemoveShowHiddenFileOption.Name = "cbRemoveShowHiddenFileOption"
        Me.cbRemoveShowHiddenFileOption.Size = New System.Drawing.Size(197, 19)
        Me.cbRemoveShowHiddenFileOption.TabIndex = 0
        Me.cbRemoveShowHiddenFileOption.Text = "Remove Show Hidden Option"
        Me.cbRemoveShowHiddenFileOption.UseVisualStyleBackColor = True
        '
        'cbMultipleInvokePromptMinimum
        '
        Me.cbMultipleInvokePromptMinimum.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbMultipleInvokePromptMinimum, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbMultipleInvokePromptMinimum, resources.GetString("cbMultipleInvokePromptMinimum.BalloonText"))
        Me.cbMultipleInvokePromptMinimum.Location = New System.Drawing.Point(16, 26)
        Me.cbMultipleInvokePromptMinimum.Name = "cbMultipleInvokePromptMinimum"
        Me.cbMultipleInvokePromptMinimum.Size = New System.Drawing.Size(181, 19)
        Me.cbMultipleInvokePromptMinimum.TabIndex = 0
        Me.cbMultipleInvokePromptMinimum.Text = "Invoke prompt minimum"
        '
        'gbQAT
        '
        Me.BalloonTip1.SetBalloonCaption(Me.gbQAT, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.gbQAT, resources.GetString("gbQAT.BalloonText"))
        Me.gbQAT.Controls.Add(Me.btnXResetQAT)
        Me.gbQAT.Controls.Add(Me.btnXRestoreQAT)
        Me.gbQAT.Controls.Add(Me.btnXBackupQAT)
        Me.gbQAT.Location = New System.Drawing.Point(397, 14)
        Me.gbQAT.Name = "gbQAT"
        Me.gbQAT.Size = New System.Drawing.Size(372, 65)
        Me.gbQAT.TabIndex = 2
        Me.gbQAT.TabStop = False
        Me.gbQAT.Text = "Restore Quick Access Toolbar"
        '
        'btnXResetQAT
        '
        Me.btnXResetQAT.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXResetQAT.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXResetQAT.Location = New System.Drawing.Point(242, 25)
        Me.btnXResetQAT.Name = "btnXResetQAT"
        Me.btnXResetQAT.Size = New System.Drawing.Size(100, 29)
        Me.btnXResetQAT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXResetQAT.TabIndex = 2
        Me.btnXResetQAT.Text = "Reset"
        '
        'btnXRestoreQAT
        '
        Me.btnXRestoreQAT.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXRestoreQAT.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXRestoreQAT.Location = New System.Drawing.Point(137, 25)
        Me.btnXRestoreQAT.Name = "btnXRestoreQAT"
        Me.btnXRestoreQAT.Size = New System.Drawing.Size(100, 29)
        Me.btnXRestoreQAT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXRestoreQAT.TabIndex = 1
        Me.btnXRestoreQAT.Text = "Restore"
        '
        'btnXBackupQAT
        '
        Me.btnXBackupQAT.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXBackupQAT.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXBackupQAT.Location = New System.Drawing.Point(32, 25)
        Me.btnXBackupQAT.Name = "btnXBackupQAT"
        Me.btnXBackupQAT.Size = New System.Drawing.Size(100, 29)
        Me.btnXBackupQAT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnXBackupQAT.TabIndex = 0
        Me.btnXBackupQAT.Text = "Backup"
        '
        'cbExplorerRibbonStartsMinimized
        '
        Me.cbExplorerRibbonStartsMinimized.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbExplorerRibbonStartsMinimized, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbExplorerRibbonStartsMinimized, resources.GetString("cbExplorerRibbonStartsMinimized.BalloonText"))
        Me.cbExplorerRibbonStartsMinimized.Location = New System.Drawing.Point(15, 32)
        Me.cbExplorerRibbonStartsMinimized.Name = "cbExplorerRibbonStartsMinimized"
        Me.cbExplorerRibbonStartsMinimized.Size = New System.Drawing.Size(64, 19)
        Me.cbExplorerRibbonStartsMinimized.TabIndex = 0
        Me.cbExplorerRibbonStartsMinimized.Text = "Status:"
        Me.cbExplorerRibbonStartsMinimized.UseVisualStyleBackColor = True
        '
        'cbDisableAutoArrange
        '
        Me.cbDisableAutoArrange.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbDisableAutoArrange, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbDisableAutoArrange, resources.GetString("cbDisableAutoArrange.BalloonText"))
        Me.cbDisableAutoArrange.Location = New System.Drawing.Point(395, 26)
        Me.cbDisableAutoArrange.Name = "cbDisableAutoArrange"
        Me.cbDisableAutoArrange.Size = New System.Drawing.Size(217, 19)
        Me.cbDisableAutoArrange.TabIndex = 1
        Me.cbDisableAutoArrange.Text = "Disable ""Auto arrange"" Function"
        Me.cbDisableAutoArrange.UseVisualStyleBackColor = True
        '
        'cbNoStrCmpLogical
        '
        Me.cbNoStrCmpLogical.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbNoStrCmpLogical, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbNoStrCmpLogical, resources.GetString("cbNoStrCmpLogical.BalloonText"))
        Me.cbNoStrCmpLogical.Location = New System.Drawing.Point(15, 26)
        Me.cbNoStrCmpLogical.Name = "cbNoStrCmpLogical"
        Me.cbNoStrCmpLogical.Size = New System.Drawing.Size(160, 19)
        Me.cbNoStrCmpLogical.TabIndex = 0
        Me.cbNoStrCmpLogical.Text = "Disable ""Natural Sort"""
        Me.cbNoStrCmpLogical.UseVisualStyleBackColor = True
        '
        'cbFolderTemplate
        '
        Me.cbFolderTemplate.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbFolderTemplate, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbFolderTemplate, resources.GetString("cbFolderTemplate.BalloonText"))
        Me.cbFolderTemplate.Location = New System.Drawing.Point(15, 61)
        Me.cbFolderTemplate.Name = "cbFolderTemplate"
        Me.cbFolderTemplate.Size = New System.Drawing.Size(109, 19)
        Me.cbFolderTemplate.TabIndex = 3
        Me.cbFolderTemplate.Text = "Folder Type:"
        Me.cbFolderTemplate.UseVisualStyleBackColor = True
        '
        'cbDisableThumbnails
        '
        Me.cbDisableThumbnails.AutoSize = True
        Me.cbDisableThumbnails.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbDisableThumbnails, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbDisableThumbnails, resources.GetString("cbDisableThumbnails.BalloonText"))
        Me.cbDisableThumbnails.Location = New System.Drawing.Point(18, 119)
        Me.cbDisableThumbnails.Name = "cbDisableThumbnails"
        Me.cbDisableThumbnails.Size = New System.Drawing.Size(173, 19)
        Me.cbDisableThumbnails.TabIndex = 2
        Me.cbDisableThumbnails.Text = "Disable All Thumbnails"
        Me.cbDisableThumbnails.UseVisualStyleBackColor = False
        '
        'cbNoThumbnailCache
        '
        Me.cbNoThumbnailCache.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbNoThumbnailCache, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbNoThumbnailCache, resources.GetString("cbNoThumbnailCache.BalloonText"))
        Me.cbNoThumbnailCache.Location = New System.Drawing.Point(397, 62)
        Me.cbNoThumbnailCache.Name = "cbNoThumbnailCache"
        Me.cbNoThumbnailCache.Size = New System.Drawing.Size(156, 19)
        Me.cbNoThumbnailCache.TabIndex = 4
        Me.cbNoThumbnailCache.Text = "Disable Thumbnail Cache"
        Me.cbNoThumbnailCache.UseVisualStyleBackColor = True
        '
        'cbDisableThumbnailsOnNetworkFolders
        '
        Me.cbDisableThumbnailsOnNetworkFolders.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbDisableThumbnailsOnNetworkFolders, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbDisableThumbnailsOnNetworkFolders, "Turns off the display of thumbnails in network folders and shows file icons inste" &
                "ad.")
        Me.cbDisableThumbnailsOnNetworkFolders.Location = New System.Drawing.Point(15, 62)
        Me.cbDisableThumbnailsOnNetworkFolders.Name = "cbDisableThumbnailsOnNetworkFolders"
        Me.cbDisableThumbnailsOnNetworkFolders.Size = New System.Drawing.Size(239, 19)
        Me.cbDisableThumbnailsOnNetworkFolders.TabIndex = 3
        Me.cbDisableThumbnailsOnNetworkFolders.Text = "Disable Thumbnails On Network Folder"
        Me.cbDisableThumbnailsOnNetworkFolders.UseVisualStyleBackColor = True
        '
        'cbxThumbnailBorder
        '
        Me.cbxThumbnailBorder.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbxThumbnailBorder, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbxThumbnailBorder, "Display a border around the thumbnail")
        Me.cbxThumbnailBorder.Location = New System.Drawing.Point(397, 28)
        Me.cbxThumbnailBorder.Name = "cbxThumbnailBorder"
        Me.cbxThumbnailBorder.Size = New System.Drawing.Size(121, 19)
        Me.cbxThumbnailBorder.TabIndex = 1
        Me.cbxThumbnailBorder.Text = "Thumbnail Border"
        Me.cbxThumbnailBorder.UseVisualStyleBackColor = True
        '
        'cbDisableImageThumbnails
        '
        Me.cbDisableImageThumbnails.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbDisableImageThumbnails, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbDisableImageThumbnails, "Shows file icons instead of image thumbnails in File Explorer.")
        Me.cbDisableImageThumbnails.Location = New System.Drawing.Point(15, 28)
        Me.cbDisableImageThumbnails.Name = "cbDisableImageThumbnails"
        Me.cbDisableImageThumbnails.Size = New System.Drawing.Size(226, 19)
        Me.cbDisableImageThumbnails.TabIndex = 0
        Me.cbDisableImageThumbnails.Text = "Disable Image Thumbnails"
        Me.cbDisableImageThumbnails.UseVisualStyleBackColor = True
        '
        'cbAutoHideTaskbar
        '
        Me.cbAutoHideTaskbar.AutoSize = True
        Me.cbAutoHideTaskbar.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.cbAutoHideTaskbar, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbAutoHideTaskbar, "Determine whether the taskbar should remain on the desktop or it should auto-hide." &
                "")
        Me.cbAutoHideTaskbar.Location = New System.Drawing.Point(411, 110)
        Me.cbAutoHideTaskbar.Name = "cbAutoHideTaskbar"
        Me.cbAutoHideTaskbar.Size = New System.Drawing.Size(188, 19)
        Me.cbAutoHideTaskbar.TabIndex = 17
        Me.cbAutoHideTaskbar.Text = "Taskbar Autohide Option"
        Me.cbAutoHideTaskbar.UseVisualStyleBackColor = False
        '
        'cbDragDropSensitivity
        '
        Me.cbDragDropSensitivity.AutoSize = True
        Me.BalloonTip1.SetBalloonCaption(Me.cbDragDropSensitivity, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cbDragDropSensitivity, resources.GetString("cbDragDropSensitivity.BalloonText"))
        Me.cbDragDropSensitivity.Location = New System.Drawing.Point(408, 125)
        Me.cbDragDropSensitivity.Name = "cbDragDropSensitivity"
        Me.cbDragDropSensitivity.Size = New System.Drawing.Size(157, 19)
        Me.cbDragDropSensitivity.TabIndex = 14
        Me.cbDragDropSensitivity.Text = "Drag Drop Sensivity"
        Me.cbDragDropSensitivity.UseVisualStyleBackColor = True
        '
        'BIRefreshDesktopIcon
        '
        Me.BIRefreshDesktopIcon.BeginGroup = True
        Me.BIRefreshDesktopIcon.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BIRefreshDesktopIcon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BIRefreshDesktopIcon.ForeColor = System.Drawing.SystemColors.Highlight
        Me.BIRefreshDesktopIcon.HotFontUnderline = True
        Me.BIRefreshDesktopIcon.HotForeColor = System.Drawing.SystemColors.HotTrack
        Me.BIRefreshDesktopIcon.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.BIRefreshDesktopIcon.Image = CType(resources.GetObject("BIRefreshDesktopIcon.Image"), System.Drawing.Image)
        Me.BIRefreshDesktopIcon.Name = "BIRefreshDesktopIcon"
        Me.BIRefreshDesktopIcon.Text = "Refresh Icon"
        '
        'BIGotoFolder
        '
        Me.BIGotoFolder.AutoExpandOnClick = True
        Me.BIGotoFolder.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BIGotoFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BIGotoFolder.ForeColor = System.Drawing.SystemColors.Highlight
        Me.BIGotoFolder.HotFontUnderline = True
        Me.BIGotoFolder.HotForeColor = System.Drawing.SystemColors.HotTrack
        Me.BIGotoFolder.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.BIGotoFolder.Image = CType(resources.GetObject("BIGotoFolder.Image"), System.Drawing.Image)
        Me.BIGotoFolder.Name = "BIGotoFolder"
        Me.BIGotoFolder.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BIAddIEDesktopIcon})
        Me.BIGotoFolder.Text = "Add"
        '
        'BIAddIEDesktopIcon
        '
        Me.BIAddIEDesktopIcon.Name = "BIAddIEDesktopIcon"
        Me.BIAddIEDesktopIcon.Text = "Internet Explorer"
        '
        'BIDeleteDesktopIcon
        '
        Me.BIDeleteDesktopIcon.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BIDeleteDesktopIcon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BIDeleteDesktopIcon.ForeColor = System.Drawing.SystemColors.Highlight
        Me.BIDeleteDesktopIcon.HotFontUnderline = True
        Me.BIDeleteDesktopIcon.HotForeColor = System.Drawing.SystemColors.HotTrack
        Me.BIDeleteDesktopIcon.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.BIDeleteDesktopIcon.Image = CType(resources.GetObject("BIDeleteDesktopIcon.Image"), System.Drawing.Image)
        Me.BIDeleteDesktopIcon.Name = "BIDeleteDesktopIcon"
        Me.BIDeleteDesktopIcon.Text = "Remove"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btnXRestore)
        Me.Panel1.Controls.Add(Me.btnXSave)
        Me.Panel1.Controls.Add(Me.btnXCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 511)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(816, 44)
        Me.Panel1.TabIndex = 213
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
        Me.SuperTabControl1.Controls.Add(Me.stcpSystem)
        Me.SuperTabControl1.Controls.Add(Me.stcpTaskbar)
        Me.SuperTabControl1.Controls.Add(Me.stcpNotification)
        Me.SuperTabControl1.Controls.Add(Me.stcpExplorer1)
        Me.SuperTabControl1.Controls.Add(Me.stcpDesktop)
        Me.SuperTabControl1.Controls.Add(Me.stcpStart)
        Me.SuperTabControl1.Controls.Add(Me.stcpExplorer2)
        Me.SuperTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = True
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.SuperTabControl1.Size = New System.Drawing.Size(816, 511)
        Me.SuperTabControl1.TabHorizontalSpacing = 0
        Me.SuperTabControl1.TabIndex = 214
        Me.SuperTabControl1.TabLayoutType = DevComponents.DotNetBar.eSuperTabLayoutType.MultiLine
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.stiSystem, Me.stiExplorer1, Me.stiExplorer2, Me.stiStart, Me.stiDesktop, Me.stiTaskBar, Me.stiNotification})
        Me.SuperTabControl1.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        Me.SuperTabControl1.Text = "SuperTabControl1"
        '
        'stcpSystem
        '
        Me.stcpSystem.Controls.Add(Me.btnxCompatibilityManager)
        Me.stcpSystem.Controls.Add(Me.epOtherOptions)
        Me.stcpSystem.Controls.Add(Me.gbSystem)
        Me.stcpSystem.Controls.Add(Me.grbPowerSettings)
        Me.stcpSystem.Controls.Add(Me.btnXSearchOptions)
        Me.stcpSystem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.stcpSystem.Location = New System.Drawing.Point(0, 40)
        Me.stcpSystem.Name = "stcpSystem"
        Me.stcpSystem.Size = New System.Drawing.Size(816, 471)
        Me.stcpSystem.TabIndex = 0
        Me.stcpSystem.TabItem = Me.stiSystem
        '
        'epOtherOptions
        '
        '
        '
        '
        Me.epOtherOptions.CanvasColor = System.Drawing.SystemColors.Control
        Me.epOtherOptions.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.TopToBottom
        Me.epOtherOptions.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.epOtherOptions.Controls.Add(Me.gbKeyboard)
        Me.epOtherOptions.Controls.Add(Me.gbMouse)
        '
        '
        '
        Me.epOtherOptions.DisabledBackColor = System.Drawing.Color.Empty
        Me.epOtherOptions.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.epOtherOptions.Expanded = False
        Me.epOtherOptions.ExpandedBounds = New System.Drawing.Rectangle(0, 278, 816, 193)
        Me.epOtherOptions.ExpandOnTitleClick = True
        Me.epOtherOptions.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.epOtherOptions.Location = New System.Drawing.Point(0, 442)
        Me.epOtherOptions.Name = "epOtherOptions"
        Me.epOtherOptions.Size = New System.Drawing.Size(816, 29)
        Me.epOtherOptions.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.epOtherOptions.Style.BackColor1.Color = System.Drawing.SystemColors.Window
        Me.epOtherOptions.Style.BackColor2.Color = System.Drawing.SystemColors.Window
        Me.epOtherOptions.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.epOtherOptions.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.epOtherOptions.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.epOtherOptions.Style.GradientAngle = 90
        Me.epOtherOptions.TabIndex = 203
        Me.epOtherOptions.TitleHeight = 29
        Me.epOtherOptions.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.epOtherOptions.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.epOtherOptions.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.epOtherOptions.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.epOtherOptions.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.epOtherOptions.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.epOtherOptions.TitleStyle.ForeColor.Color = System.Drawing.Color.Red
        Me.epOtherOptions.TitleStyle.GradientAngle = 90
        Me.epOtherOptions.TitleText = "Tap to View More Settings"
        '
        'gbKeyboard
        '
        Me.gbKeyboard.BackColor = System.Drawing.Color.Transparent
        Me.gbKeyboard.Controls.Add(Me.cboDisableSystemKeys)
        Me.gbKeyboard.Controls.Add(Me.cbNoWinKeys)
        Me.gbKeyboard.Controls.Add(Me.cbDisableSystemKeys)
        Me.gbKeyboard.Location = New System.Drawing.Point(10, 114)
        Me.gbKeyboard.Name = "gbKeyboard"
        Me.gbKeyboard.Size = New System.Drawing.Size(796, 67)
        Me.gbKeyboard.TabIndex = 1
        Me.gbKeyboard.TabStop = False
        Me.gbKeyboard.Text = "Keyboard"
        '
        'cboDisableSystemKeys
        '
        Me.cboDisableSystemKeys.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDisableSystemKeys.Enabled = False
        Me.cboDisableSystemKeys.FormattingEnabled = True
        Me.cboDisableSystemKeys.Location = New System.Drawing.Point(534, 29)
        Me.cboDisableSystemKeys.Name = "cboDisableSystemKeys"
        Me.cboDisableSystemKeys.Size = New System.Drawing.Size(155, 23)
        Me.cboDisableSystemKeys.TabIndex = 2
        '
        'gbMouse
        '
        Me.gbMouse.BackColor = System.Drawing.Color.Transparent
        Me.gbMouse.Controls.Add(Me.btnxSystemMouse)
        Me.gbMouse.Controls.Add(Me.nudMouseHoverTime)
        Me.gbMouse.Controls.Add(Me.cbMouseHoverTime)
        Me.gbMouse.Controls.Add(Me.lblMouseMS)
        Me.gbMouse.Location = New System.Drawing.Point(10, 39)
        Me.gbMouse.Name = "gbMouse"
        Me.gbMouse.Size = New System.Drawing.Size(796, 70)
        Me.gbMouse.TabIndex = 0
        Me.gbMouse.TabStop = False
        Me.gbMouse.Text = "Mouse"
        '
        'btnxSystemMouse
        '
        Me.btnxSystemMouse.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxSystemMouse.AutoSize = True
        Me.btnxSystemMouse.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnxSystemMouse.BackColor = System.Drawing.Color.Transparent
        Me.btnxSystemMouse.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnxSystemMouse.Location = New System.Drawing.Point(619, 22)
        Me.btnxSystemMouse.Name = "btnxSystemMouse"
        Me.btnxSystemMouse.Size = New System.Drawing.Size(141, 32)
        Me.btnxSystemMouse.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2010
        Me.btnxSystemMouse.Symbol = ""
        Me.btnxSystemMouse.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnxSystemMouse.TabIndex = 3
        Me.btnxSystemMouse.Text = "Open Mouse Settings"
        Me.btnxSystemMouse.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'nudMouseHoverTime
        '
        Me.nudMouseHoverTime.Enabled = False
        Me.nudMouseHoverTime.Location = New System.Drawing.Point(145, 30)
        Me.nudMouseHoverTime.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.nudMouseHoverTime.Name = "nudMouseHoverTime"
        Me.nudMouseHoverTime.Size = New System.Drawing.Size(54, 23)
        Me.nudMouseHoverTime.TabIndex = 1
        Me.nudMouseHoverTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudMouseHoverTime.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'lblMouseMS
        '
        Me.lblMouseMS.AutoSize = True
        Me.lblMouseMS.Location = New System.Drawing.Point(206, 33)
        Me.lblMouseMS.Name = "lblMouseMS"
        Me.lblMouseMS.Size = New System.Drawing.Size(23, 15)
        Me.lblMouseMS.TabIndex = 2
        Me.lblMouseMS.Text = "ms"
        '
        'gbSystem
        '
        Me.gbSystem.BackColor = System.Drawing.Color.Transparent
        Me.gbSystem.Controls.Add(Me.lblPixels)
        Me.gbSystem.Controls.Add(Me.nudDragDropSensitivity)
        Me.gbSystem.Controls.Add(Me.cbDragDropSensitivity)
        Me.gbSystem.Controls.Add(Me.cbImmersiveContextMenu)
        Me.gbSystem.Controls.Add(Me.nudMenuShowDelay)
        Me.gbSystem.Controls.Add(Me.lblMenuShowDelayMS)
        Me.gbSystem.Controls.Add(Me.cbMenuShowDelay)
        Me.gbSystem.Controls.Add(Me.cbNoLockScreen)
        Me.gbSystem.Controls.Add(Me.nudMessageDuration)
        Me.gbSystem.Controls.Add(Me.lblSecond)
        Me.gbSystem.Controls.Add(Me.cbMessageDuration)
        Me.gbSystem.Controls.Add(Me.cbNtfsEnableLastAccessUpdate)
        Me.gbSystem.Controls.Add(Me.cbVerboseStatus)
        Me.gbSystem.Controls.Add(Me.cbUserDuckingPreference)
        Me.gbSystem.Location = New System.Drawing.Point(10, 7)
        Me.gbSystem.Name = "gbSystem"
        Me.gbSystem.Size = New System.Drawing.Size(797, 159)
        Me.gbSystem.TabIndex = 0
        Me.gbSystem.TabStop = False
        Me.gbSystem.Text = "System"
        '
        'lblPixels
        '
        Me.lblPixels.AutoSize = True
        Me.lblPixels.Location = New System.Drawing.Point(626, 128)
        Me.lblPixels.Name = "lblPixels"
        Me.lblPixels.Size = New System.Drawing.Size(37, 15)
        Me.lblPixels.TabIndex = 16
        Me.lblPixels.Text = "pixels"
        '
        'nudDragDropSensitivity
        '
        Me.nudDragDropSensitivity.Enabled = False
        Me.nudDragDropSensitivity.Location = New System.Drawing.Point(567, 124)
        Me.nudDragDropSensitivity.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudDragDropSensitivity.Name = "nudDragDropSensitivity"
        Me.nudDragDropSensitivity.Size = New System.Drawing.Size(53, 23)
        Me.nudDragDropSensitivity.TabIndex = 15
        Me.nudDragDropSensitivity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudDragDropSensitivity.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'nudMenuShowDelay
        '
        Me.nudMenuShowDelay.Enabled = False
        Me.nudMenuShowDelay.Location = New System.Drawing.Point(552, 90)
        Me.nudMenuShowDelay.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.nudMenuShowDelay.Name = "nudMenuShowDelay"
        Me.nudMenuShowDelay.Size = New System.Drawing.Size(53, 23)
        Me.nudMenuShowDelay.TabIndex = 8
        Me.nudMenuShowDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudMenuShowDelay.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'lblMenuShowDelayMS
        '
        Me.lblMenuShowDelayMS.AutoSize = True
        Me.lblMenuShowDelayMS.Location = New System.Drawing.Point(610, 93)
        Me.lblMenuShowDelayMS.Name = "lblMenuShowDelayMS"
        Me.lblMenuShowDelayMS.Size = New System.Drawing.Size(23, 15)
        Me.lblMenuShowDelayMS.TabIndex = 9
        Me.lblMenuShowDelayMS.Text = "ms"
        '
        'nudMessageDuration
        '
        Me.nudMessageDuration.Enabled = False
        Me.nudMessageDuration.Location = New System.Drawing.Point(157, 90)
        Me.nudMessageDuration.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.nudMessageDuration.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMessageDuration.Name = "nudMessageDuration"
        Me.nudMessageDuration.Size = New System.Drawing.Size(47, 23)
        Me.nudMessageDuration.TabIndex = 5
        Me.nudMessageDuration.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudMessageDuration.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblSecond
        '
        Me.lblSecond.AutoSize = True
        Me.lblSecond.Location = New System.Drawing.Point(211, 93)
        Me.lblSecond.Name = "lblSecond"
        Me.lblSecond.Size = New System.Drawing.Size(58, 15)
        Me.lblSecond.TabIndex = 6
        Me.lblSecond.Text = "sec(s)"
        '
        'grbPowerSettings
        '
        Me.grbPowerSettings.BackColor = System.Drawing.Color.Transparent
        Me.grbPowerSettings.Controls.Add(Me.btnxRestorePowerPlan)
        Me.grbPowerSettings.Controls.Add(Me.btnXAdvancedPowerOptionsTweaker)
        Me.grbPowerSettings.Controls.Add(Me.cbAwayModeEnabled)
        Me.grbPowerSettings.Controls.Add(Me.cbDisableHibernate)
        Me.grbPowerSettings.Location = New System.Drawing.Point(10, 176)
        Me.grbPowerSettings.Name = "grbPowerSettings"
        Me.grbPowerSettings.Size = New System.Drawing.Size(797, 145)
        Me.grbPowerSettings.TabIndex = 1
        Me.grbPowerSettings.TabStop = False
        Me.grbPowerSettings.Text = "Power Settings"
        '
        'btnxRestorePowerPlan
        '
        Me.btnxRestorePowerPlan.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxRestorePowerPlan.AutoSize = True
        Me.btnxRestorePowerPlan.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnxRestorePowerPlan.BackColor = System.Drawing.Color.Transparent
        Me.btnxRestorePowerPlan.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnxRestorePowerPlan.Location = New System.Drawing.Point(9, 105)
        Me.btnxRestorePowerPlan.Name = "btnxRestorePowerPlan"
        Me.btnxRestorePowerPlan.Size = New System.Drawing.Size(254, 32)
        Me.btnxRestorePowerPlan.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2010
        Me.btnxRestorePowerPlan.Symbol = ""
        Me.btnxRestorePowerPlan.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnxRestorePowerPlan.TabIndex = 3
        Me.btnxRestorePowerPlan.Text = "Restore Default Power Plan"
        Me.btnxRestorePowerPlan.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'btnXAdvancedPowerOptionsTweaker
        '
        Me.btnXAdvancedPowerOptionsTweaker.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXAdvancedPowerOptionsTweaker.AutoSize = True
        Me.btnXAdvancedPowerOptionsTweaker.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnXAdvancedPowerOptionsTweaker.BackColor = System.Drawing.Color.Transparent
        Me.btnXAdvancedPowerOptionsTweaker.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnXAdvancedPowerOptionsTweaker.Location = New System.Drawing.Point(9, 63)
        Me.btnXAdvancedPowerOptionsTweaker.Name = "btnXAdvancedPowerOptionsTweaker"
        Me.btnXAdvancedPowerOptionsTweaker.Size = New System.Drawing.Size(232, 32)
        Me.btnXAdvancedPowerOptionsTweaker.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2010
        Me.btnXAdvancedPowerOptionsTweaker.Symbol = ""
        Me.btnXAdvancedPowerOptionsTweaker.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnXAdvancedPowerOptionsTweaker.TabIndex = 2
        Me.btnXAdvancedPowerOptionsTweaker.Text = "Advanced Power Options"
        Me.btnXAdvancedPowerOptionsTweaker.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'btnXSearchOptions
        '
        Me.btnXSearchOptions.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXSearchOptions.AutoSize = True
        Me.btnXSearchOptions.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnXSearchOptions.BackColor = System.Drawing.Color.Transparent
        Me.btnXSearchOptions.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnXSearchOptions.Location = New System.Drawing.Point(19, 354)
        Me.btnXSearchOptions.Name = "btnXSearchOptions"
        Me.btnXSearchOptions.Size = New System.Drawing.Size(128, 32)
        Me.btnXSearchOptions.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2010
        Me.btnXSearchOptions.Symbol = ""
        Me.btnXSearchOptions.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnXSearchOptions.TabIndex = 2
        Me.btnXSearchOptions.Text = "Search Options"
        Me.btnXSearchOptions.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'stiSystem
        '
        Me.stiSystem.AttachedControl = Me.stcpSystem
        Me.stiSystem.GlobalItem = False
        Me.stiSystem.Name = "stiSystem"
        Me.stiSystem.Symbol = ""
        Me.stiSystem.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.stiSystem.Text = "System"
        '
        'stcpTaskbar
        '
        Me.stcpTaskbar.Controls.Add(Me.cbAutoHideTaskbar)
        Me.stcpTaskbar.Controls.Add(Me.btnxTaskProperties)
        Me.stcpTaskbar.Controls.Add(Me.cbNoPinningToTaskbar)
        Me.stcpTaskbar.Controls.Add(Me.cmbSearchboxTaskbarMode)
        Me.stcpTaskbar.Controls.Add(Me.cbSearchboxTaskbarMode)
        Me.stcpTaskbar.Controls.Add(Me.cbShowTaskViewButton)
        Me.stcpTaskbar.Controls.Add(Me.cbNoTaskGrouping)
        Me.stcpTaskbar.Controls.Add(Me.cbNoTrayContextMenu)
        Me.stcpTaskbar.Controls.Add(Me.grbDisableTaskbarCM)
        Me.stcpTaskbar.Controls.Add(Me.cbLockTaskbar)
        Me.stcpTaskbar.Controls.Add(Me.grbLockTaskbar)
        Me.stcpTaskbar.Controls.Add(Me.cbTaskbarLockAll)
        Me.stcpTaskbar.Controls.Add(Me.cbDisableTaskbarThumbnailPreview)
        Me.stcpTaskbar.Controls.Add(Me.cbTaskbarNoPinnedList)
        Me.stcpTaskbar.Controls.Add(Me.cbLastActiveClick)
        Me.stcpTaskbar.Controls.Add(Me.grbThumbnailPreview)
        Me.stcpTaskbar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.stcpTaskbar.Location = New System.Drawing.Point(0, 40)
        Me.stcpTaskbar.Name = "stcpTaskbar"
        Me.stcpTaskbar.Size = New System.Drawing.Size(816, 471)
        Me.stcpTaskbar.TabIndex = 0
        Me.stcpTaskbar.TabItem = Me.stiTaskBar
        '
        'btnxTaskProperties
        '
        Me.btnxTaskProperties.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxTaskProperties.AutoSize = True
        Me.btnxTaskProperties.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnxTaskProperties.BackColor = System.Drawing.Color.Transparent
        Me.btnxTaskProperties.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnxTaskProperties.Location = New System.Drawing.Point(15, 430)
        Me.btnxTaskProperties.Name = "btnxTaskProperties"
        Me.btnxTaskProperties.Size = New System.Drawing.Size(146, 32)
        Me.btnxTaskProperties.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2010
        Me.btnxTaskProperties.Symbol = ""
        Me.btnxTaskProperties.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnxTaskProperties.TabIndex = 14
        Me.btnxTaskProperties.Text = "Taskbar Properties"
        Me.btnxTaskProperties.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'cmbSearchboxTaskbarMode
        '
        Me.cmbSearchboxTaskbarMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchboxTaskbarMode.Enabled = False
        Me.cmbSearchboxTaskbarMode.Location = New System.Drawing.Point(86, 108)
        Me.cmbSearchboxTaskbarMode.Name = "cmbSearchboxTaskbarMode"
        Me.cmbSearchboxTaskbarMode.Size = New System.Drawing.Size(168, 23)
        Me.cmbSearchboxTaskbarMode.TabIndex = 7
        '
        'cbSearchboxTaskbarMode
        '
        Me.cbSearchboxTaskbarMode.AutoSize = True
        Me.cbSearchboxTaskbarMode.BackColor = System.Drawing.Color.Transparent
        Me.cbSearchboxTaskbarMode.Location = New System.Drawing.Point(17, 110)
        Me.cbSearchboxTaskbarMode.Name = "cbSearchboxTaskbarMode"
        Me.cbSearchboxTaskbarMode.Size = New System.Drawing.Size(61, 19)
        Me.cbSearchboxTaskbarMode.TabIndex = 6
        Me.cbSearchboxTaskbarMode.Text = "Search"
        Me.cbSearchboxTaskbarMode.UseVisualStyleBackColor = False
        '
        'cbNoTrayContextMenu
        '
        Me.cbNoTrayContextMenu.AutoSize = True
        Me.cbNoTrayContextMenu.BackColor = System.Drawing.Color.Transparent
        Me.cbNoTrayContextMenu.Location = New System.Drawing.Point(17, 150)
        Me.cbNoTrayContextMenu.Name = "cbNoTrayContextMenu"
        Me.cbNoTrayContextMenu.Size = New System.Drawing.Size(183, 19)
        Me.cbNoTrayContextMenu.TabIndex = 9
        Me.cbNoTrayContextMenu.Text = "Hide Taskbars Shortcut Menu"
        Me.cbNoTrayContextMenu.UseVisualStyleBackColor = False
        '
        'grbDisableTaskbarCM
        '
        Me.grbDisableTaskbarCM.BackColor = System.Drawing.Color.Transparent
        Me.grbDisableTaskbarCM.Controls.Add(Me.cbDisableLockTaskbarCM)
        Me.grbDisableTaskbarCM.Controls.Add(Me.cbNoToolbarsOnTaskbar)
        Me.grbDisableTaskbarCM.Location = New System.Drawing.Point(10, 151)
        Me.grbDisableTaskbarCM.Name = "grbDisableTaskbarCM"
        Me.grbDisableTaskbarCM.Size = New System.Drawing.Size(389, 94)
        Me.grbDisableTaskbarCM.TabIndex = 8
        Me.grbDisableTaskbarCM.TabStop = False
        '
        'cbDisableLockTaskbarCM
        '
        Me.cbDisableLockTaskbarCM.AutoSize = True
        Me.cbDisableLockTaskbarCM.Location = New System.Drawing.Point(13, 62)
        Me.cbDisableLockTaskbarCM.Name = "cbDisableLockTaskbarCM"
        Me.cbDisableLockTaskbarCM.Size = New System.Drawing.Size(217, 19)
        Me.cbDisableLockTaskbarCM.TabIndex = 1
        Me.cbDisableLockTaskbarCM.Text = "Hide Taskbar Lockbar Context Menu"
        Me.cbDisableLockTaskbarCM.UseVisualStyleBackColor = True
        '
        'cbNoToolbarsOnTaskbar
        '
        Me.cbNoToolbarsOnTaskbar.AutoSize = True
        Me.cbNoToolbarsOnTaskbar.Location = New System.Drawing.Point(13, 30)
        Me.cbNoToolbarsOnTaskbar.Name = "cbNoToolbarsOnTaskbar"
        Me.cbNoToolbarsOnTaskbar.Size = New System.Drawing.Size(215, 19)
        Me.cbNoToolbarsOnTaskbar.TabIndex = 0
        Me.cbNoToolbarsOnTaskbar.Text = "Hide Toolbars Context Menu"
        Me.cbNoToolbarsOnTaskbar.UseVisualStyleBackColor = True
        '
        'cbLockTaskbar
        '
        Me.cbLockTaskbar.AutoSize = True
        Me.cbLockTaskbar.BackColor = System.Drawing.Color.Transparent
        Me.cbLockTaskbar.Location = New System.Drawing.Point(425, 150)
        Me.cbLockTaskbar.Name = "cbLockTaskbar"
        Me.cbLockTaskbar.Size = New System.Drawing.Size(113, 19)
        Me.cbLockTaskbar.TabIndex = 11
        Me.cbLockTaskbar.Text = "Lock Taskbar"
        Me.cbLockTaskbar.UseVisualStyleBackColor = False
        '
        'grbLockTaskbar
        '
        Me.grbLockTaskbar.BackColor = System.Drawing.Color.Transparent
        Me.grbLockTaskbar.Controls.Add(Me.cbTaskbarNoRedock)
        Me.grbLockTaskbar.Controls.Add(Me.cbTaskbarNoResize)
        Me.grbLockTaskbar.Location = New System.Drawing.Point(418, 151)
        Me.grbLockTaskbar.Name = "grbLockTaskbar"
        Me.grbLockTaskbar.Size = New System.Drawing.Size(389, 94)
        Me.grbLockTaskbar.TabIndex = 10
        Me.grbLockTaskbar.TabStop = False
        '
        'cbTaskbarNoRedock
        '
        Me.cbTaskbarNoRedock.AutoSize = True
        Me.cbTaskbarNoRedock.Location = New System.Drawing.Point(15, 30)
        Me.cbTaskbarNoRedock.Name = "cbTaskbarNoRedock"
        Me.cbTaskbarNoRedock.Size = New System.Drawing.Size(181, 19)
        Me.cbTaskbarNoRedock.TabIndex = 0
        Me.cbTaskbarNoRedock.Text = "Prevent Taskbar Relocking"
        Me.cbTaskbarNoRedock.UseVisualStyleBackColor = True
        '
        'cbTaskbarNoResize
        '
        Me.cbTaskbarNoResize.AutoSize = True
        Me.cbTaskbarNoResize.Location = New System.Drawing.Point(15, 62)
        Me.cbTaskbarNoResize.Name = "cbTaskbarNoResize"
        Me.cbTaskbarNoResize.Size = New System.Drawing.Size(180, 19)
        Me.cbTaskbarNoResize.TabIndex = 1
        Me.cbTaskbarNoResize.Text = "Prevent Taskbar Resizing"
        Me.cbTaskbarNoResize.UseVisualStyleBackColor = True
        '
        'grbThumbnailPreview
        '
        Me.grbThumbnailPreview.BackColor = System.Drawing.Color.Transparent
        Me.grbThumbnailPreview.Controls.Add(Me.nudNumThumbnails)
        Me.grbThumbnailPreview.Controls.Add(Me.nudExtendedUIHoverTime)
        Me.grbThumbnailPreview.Controls.Add(Me.nudThumbSpacingYPx)
        Me.grbThumbnailPreview.Controls.Add(Me.nudThumbSpacingXPx)
        Me.grbThumbnailPreview.Controls.Add(Me.nudTaskbarThumbnailSize)
        Me.grbThumbnailPreview.Controls.Add(Me.cbNumThumbnails)
        Me.grbThumbnailPreview.Controls.Add(Me.cbExtendedUIHoverTime)
        Me.grbThumbnailPreview.Controls.Add(Me.cbThumbSpacingYPx)
        Me.grbThumbnailPreview.Controls.Add(Me.cbThumbSpacingXPx)
        Me.grbThumbnailPreview.Controls.Add(Me.cbTaskbarThumbnailSize)
        Me.grbThumbnailPreview.Controls.Add(Me.lblYPix)
        Me.grbThumbnailPreview.Controls.Add(Me.lblXPix)
        Me.grbThumbnailPreview.Controls.Add(Me.lblWindowSizePix)
        Me.grbThumbnailPreview.Controls.Add(Me.lblThumDelayMS)
        Me.grbThumbnailPreview.Location = New System.Drawing.Point(10, 256)
        Me.grbThumbnailPreview.Name = "grbThumbnailPreview"
        Me.grbThumbnailPreview.Size = New System.Drawing.Size(797, 137)
        Me.grbThumbnailPreview.TabIndex = 12
        Me.grbThumbnailPreview.TabStop = False
        '
        'nudNumThumbnails
        '
        Me.nudNumThumbnails.Enabled = False
        Me.nudNumThumbnails.Location = New System.Drawing.Point(150, 100)
        Me.nudNumThumbnails.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.nudNumThumbnails.Name = "nudNumThumbnails"
        Me.nudNumThumbnails.Size = New System.Drawing.Size(56, 23)
        Me.nudNumThumbnails.TabIndex = 13
        Me.nudNumThumbnails.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudNumThumbnails.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'nudExtendedUIHoverTime
        '
        Me.nudExtendedUIHoverTime.Enabled = False
        Me.nudExtendedUIHoverTime.Location = New System.Drawing.Point(150, 33)
        Me.nudExtendedUIHoverTime.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudExtendedUIHoverTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudExtendedUIHoverTime.Name = "nudExtendedUIHoverTime"
        Me.nudExtendedUIHoverTime.Size = New System.Drawing.Size(56, 23)
        Me.nudExtendedUIHoverTime.TabIndex = 1
        Me.nudExtendedUIHoverTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudExtendedUIHoverTime.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'nudThumbSpacingYPx
        '
        Me.nudThumbSpacingYPx.Enabled = False
        Me.nudThumbSpacingYPx.Location = New System.Drawing.Point(544, 67)
        Me.nudThumbSpacingYPx.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.nudThumbSpacingYPx.Name = "nudThumbSpacingYPx"
        Me.nudThumbSpacingYPx.Size = New System.Drawing.Size(56, 23)
        Me.nudThumbSpacingYPx.TabIndex = 10
        Me.nudThumbSpacingYPx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudThumbSpacingYPx.Value = New Decimal(New Integer() {16, 0, 0, 0})
        '
        'nudThumbSpacingXPx
        '
        Me.nudThumbSpacingXPx.Enabled = False
        Me.nudThumbSpacingXPx.Location = New System.Drawing.Point(150, 67)
        Me.nudThumbSpacingXPx.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.nudThumbSpacingXPx.Name = "nudThumbSpacingXPx"
        Me.nudThumbSpacingXPx.Size = New System.Drawing.Size(56, 23)
        Me.nudThumbSpacingXPx.TabIndex = 7
        Me.nudThumbSpacingXPx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudThumbSpacingXPx.Value = New Decimal(New Integer() {16, 0, 0, 0})
        '
        'nudTaskbarThumbnailSize
        '
        Me.nudTaskbarThumbnailSize.Enabled = False
        Me.nudTaskbarThumbnailSize.Location = New System.Drawing.Point(544, 30)
        Me.nudTaskbarThumbnailSize.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.nudTaskbarThumbnailSize.Name = "nudTaskbarThumbnailSize"
        Me.nudTaskbarThumbnailSize.Size = New System.Drawing.Size(56, 23)
        Me.nudTaskbarThumbnailSize.TabIndex = 4
        Me.nudTaskbarThumbnailSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudTaskbarThumbnailSize.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'cbExtendedUIHoverTime
        '
        Me.cbExtendedUIHoverTime.AutoSize = True
        Me.cbExtendedUIHoverTime.Location = New System.Drawing.Point(14, 34)
        Me.cbExtendedUIHoverTime.Name = "cbExtendedUIHoverTime"
        Me.cbExtendedUIHoverTime.Size = New System.Drawing.Size(122, 19)
        Me.cbExtendedUIHoverTime.TabIndex = 0
        Me.cbExtendedUIHoverTime.Text = "Thumbnail Delay"
        Me.cbExtendedUIHoverTime.UseVisualStyleBackColor = True
        '
        'cbTaskbarThumbnailSize
        '
        Me.cbTaskbarThumbnailSize.AutoSize = True
        Me.cbTaskbarThumbnailSize.Location = New System.Drawing.Point(404, 31)
        Me.cbTaskbarThumbnailSize.Name = "cbTaskbarThumbnailSize"
        Me.cbTaskbarThumbnailSize.Size = New System.Drawing.Size(134, 19)
        Me.cbTaskbarThumbnailSize.TabIndex = 3
        Me.cbTaskbarThumbnailSize.Text = "Thumbnail Size"
        Me.cbTaskbarThumbnailSize.UseVisualStyleBackColor = True
        '
        'lblYPix
        '
        Me.lblYPix.AutoSize = True
        Me.lblYPix.Location = New System.Drawing.Point(605, 70)
        Me.lblYPix.Name = "lblYPix"
        Me.lblYPix.Size = New System.Drawing.Size(37, 15)
        Me.lblYPix.TabIndex = 11
        Me.lblYPix.Text = "pixels"
        '
        'lblXPix
        '
        Me.lblXPix.AutoSize = True
        Me.lblXPix.Location = New System.Drawing.Point(212, 70)
        Me.lblXPix.Name = "lblXPix"
        Me.lblXPix.Size = New System.Drawing.Size(37, 15)
        Me.lblXPix.TabIndex = 8
        Me.lblXPix.Text = "pixels"
        '
        'lblWindowSizePix
        '
        Me.lblWindowSizePix.AutoSize = True
        Me.lblWindowSizePix.Location = New System.Drawing.Point(605, 33)
        Me.lblWindowSizePix.Name = "lblWindowSizePix"
        Me.lblWindowSizePix.Size = New System.Drawing.Size(37, 15)
        Me.lblWindowSizePix.TabIndex = 5
        Me.lblWindowSizePix.Text = "pixels"
        '
        'lblThumDelayMS
        '
        Me.lblThumDelayMS.AutoSize = True
        Me.lblThumDelayMS.Location = New System.Drawing.Point(212, 35)
        Me.lblThumDelayMS.Name = "lblThumDelayMS"
        Me.lblThumDelayMS.Size = New System.Drawing.Size(23, 15)
        Me.lblThumDelayMS.TabIndex = 2
        Me.lblThumDelayMS.Text = "ms"
        '
        'stiTaskBar
        '
        Me.stiTaskBar.AttachedControl = Me.stcpTaskbar
        Me.stiTaskBar.GlobalItem = False
        Me.stiTaskBar.Name = "stiTaskBar"
        Me.stiTaskBar.Symbol = ""
        Me.stiTaskBar.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.stiTaskBar.Text = "Taskbar"
        '
        'stcpNotification
        '
        Me.stcpNotification.Controls.Add(Me.btnxSettingsNotifications)
        Me.stcpNotification.Controls.Add(Me.nudTaskbarPeopleCapacity)
        Me.stcpNotification.Controls.Add(Me.cbTaskbarPeopleCapacity)
        Me.stcpNotification.Controls.Add(Me.cbShowSecondsInSystemClock)
        Me.stcpNotification.Controls.Add(Me.cbDisableNotificationCenter)
        Me.stcpNotification.Controls.Add(Me.cmbReplaceVan)
        Me.stcpNotification.Controls.Add(Me.cbReplaceVan)
        Me.stcpNotification.Controls.Add(Me.cbToastDisabled)
        Me.stcpNotification.Controls.Add(Me.cbHideTouchKeyboard)
        Me.stcpNotification.Controls.Add(Me.cbNoTrayItemsDisplay)
        Me.stcpNotification.Controls.Add(Me.grbNotifyIcon)
        Me.stcpNotification.Controls.Add(Me.cbTaskbarNoNotification)
        Me.stcpNotification.Dock = System.Windows.Forms.DockStyle.Fill
        Me.stcpNotification.Location = New System.Drawing.Point(0, 40)
        Me.stcpNotification.Name = "stcpNotification"
        Me.stcpNotification.Size = New System.Drawing.Size(816, 471)
        Me.stcpNotification.TabIndex = 0
        Me.stcpNotification.TabItem = Me.stiNotification
        '
        'btnxSettingsNotifications
        '
        Me.btnxSettingsNotifications.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxSettingsNotifications.AutoSize = True
        Me.btnxSettingsNotifications.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnxSettingsNotifications.BackColor = System.Drawing.Color.Transparent
        Me.btnxSettingsNotifications.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnxSettingsNotifications.Location = New System.Drawing.Point(15, 430)
        Me.btnxSettingsNotifications.Name = "btnxSettingsNotifications"
        Me.btnxSettingsNotifications.Size = New System.Drawing.Size(247, 32)
        Me.btnxSettingsNotifications.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2010
        Me.btnxSettingsNotifications.Symbol = ""
        Me.btnxSettingsNotifications.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnxSettingsNotifications.TabIndex = 11
        Me.btnxSettingsNotifications.Text = "System Notification Settings"
        Me.btnxSettingsNotifications.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'nudTaskbarPeopleCapacity
        '
        Me.nudTaskbarPeopleCapacity.Enabled = False
        Me.nudTaskbarPeopleCapacity.Location = New System.Drawing.Point(382, 263)
        Me.nudTaskbarPeopleCapacity.Name = "nudTaskbarPeopleCapacity"
        Me.nudTaskbarPeopleCapacity.Size = New System.Drawing.Size(58, 23)
        Me.nudTaskbarPeopleCapacity.TabIndex = 10
        Me.nudTaskbarPeopleCapacity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudTaskbarPeopleCapacity.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'cmbReplaceVan
        '
        Me.cmbReplaceVan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReplaceVan.Enabled = False
        Me.cmbReplaceVan.Items.AddRange(New Object() {"People (Default)", "MSN Messenger Service", "Windows Live Messenger", "LCS Live Communication Server", "ICQ", "AIM (AOL Instant Messenger)"})
        Me.cmbReplaceVan.Location = New System.Drawing.Point(197, 229)
        Me.cmbReplaceVan.Name = "cmbReplaceVan"
        Me.cmbReplaceVan.Size = New System.Drawing.Size(255, 23)
        Me.cmbReplaceVan.TabIndex = 8
        '
        'cbNoTrayItemsDisplay
        '
        Me.cbNoTrayItemsDisplay.AutoSize = True
        Me.cbNoTrayItemsDisplay.BackColor = System.Drawing.Color.Transparent
        Me.cbNoTrayItemsDisplay.Location = New System.Drawing.Point(16, 9)
        Me.cbNoTrayItemsDisplay.Name = "cbNoTrayItemsDisplay"
        Me.cbNoTrayItemsDisplay.Size = New System.Drawing.Size(186, 19)
        Me.cbNoTrayItemsDisplay.TabIndex = 1
        Me.cbNoTrayItemsDisplay.Text = "No System Tray Item Display"
        Me.cbNoTrayItemsDisplay.UseVisualStyleBackColor = False
        '
        'grbNotifyIcon
        '
        Me.grbNotifyIcon.BackColor = System.Drawing.Color.Transparent
        Me.grbNotifyIcon.Controls.Add(Me.cbShowWDIcon)
        Me.grbNotifyIcon.Controls.Add(Me.cbEnableMtcUvc)
        Me.grbNotifyIcon.Controls.Add(Me.cbEnableAutoTray)
        Me.grbNotifyIcon.Controls.Add(Me.cbNoAutoTrayNotify)
        Me.grbNotifyIcon.Location = New System.Drawing.Point(10, 10)
        Me.grbNotifyIcon.Name = "grbNotifyIcon"
        Me.grbNotifyIcon.Size = New System.Drawing.Size(797, 100)
        Me.grbNotifyIcon.TabIndex = 0
        Me.grbNotifyIcon.TabStop = False
        '
        'cbEnableAutoTray
        '
        Me.cbEnableAutoTray.AutoSize = True
        Me.cbEnableAutoTray.Location = New System.Drawing.Point(409, 30)
        Me.cbEnableAutoTray.Name = "cbEnableAutoTray"
        Me.cbEnableAutoTray.Size = New System.Drawing.Size(202, 19)
        Me.cbEnableAutoTray.TabIndex = 1
        Me.cbEnableAutoTray.Text = "Enable Auto Tray Notification"
        Me.cbEnableAutoTray.UseVisualStyleBackColor = True
        '
        'cbNoAutoTrayNotify
        '
        Me.cbNoAutoTrayNotify.AutoSize = True
        Me.cbNoAutoTrayNotify.Location = New System.Drawing.Point(14, 30)
        Me.cbNoAutoTrayNotify.Name = "cbNoAutoTrayNotify"
        Me.cbNoAutoTrayNotify.Size = New System.Drawing.Size(212, 19)
        Me.cbNoAutoTrayNotify.TabIndex = 0
        Me.cbNoAutoTrayNotify.Text = "Disable Auto Tray Notification"
        Me.cbNoAutoTrayNotify.UseVisualStyleBackColor = True
        '
        'stiNotification
        '
        Me.stiNotification.AttachedControl = Me.stcpNotification
        Me.stiNotification.GlobalItem = False
        Me.stiNotification.Name = "stiNotification"
        Me.stiNotification.Symbol = ""
        Me.stiNotification.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.stiNotification.Text = "Notification"
        '
        'stcpExplorer1
        '
        Me.stcpExplorer1.Controls.Add(Me.btnxFolderOptionsGeneral)
        Me.stcpExplorer1.Controls.Add(Me.gbRibbon)
        Me.stcpExplorer1.Controls.Add(Me.gbFolderView)
        Me.stcpExplorer1.Controls.Add(Me.cbDisableThumbnails)
        Me.stcpExplorer1.Controls.Add(Me.grbDisableThumbnails)
        Me.stcpExplorer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.stcpExplorer1.Location = New System.Drawing.Point(0, 40)
        Me.stcpExplorer1.Name = "stcpExplorer1"
        Me.stcpExplorer1.Size = New System.Drawing.Size(816, 471)
        Me.stcpExplorer1.TabIndex = 0
        Me.stcpExplorer1.TabItem = Me.stiExplorer1
        '
        'btnxFolderOptionsGeneral
        '
        Me.btnxFolderOptionsGeneral.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxFolderOptionsGeneral.AutoSize = True
        Me.btnxFolderOptionsGeneral.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnxFolderOptionsGeneral.BackColor = System.Drawing.Color.Transparent
        Me.btnxFolderOptionsGeneral.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnxFolderOptionsGeneral.Location = New System.Drawing.Point(15, 430)
        Me.btnxFolderOptionsGeneral.Name = "btnxFolderOptionsGeneral"
        Me.btnxFolderOptionsGeneral.Size = New System.Drawing.Size(180, 32)
        Me.btnxFolderOptionsGeneral.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2010
        Me.btnxFolderOptionsGeneral.Symbol = ""
        Me.btnxFolderOptionsGeneral.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnxFolderOptionsGeneral.TabIndex = 4
        Me.btnxFolderOptionsGeneral.Text = "File Explorer Options"
        Me.btnxFolderOptionsGeneral.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'gbRibbon
        '
        Me.gbRibbon.BackColor = System.Drawing.Color.Transparent
        Me.gbRibbon.Controls.Add(Me.gbQAT)
        Me.gbRibbon.Controls.Add(Me.cmbExplorerRibbonStartsMinimized)
        Me.gbRibbon.Controls.Add(Me.cbExplorerRibbonStartsMinimized)
        Me.gbRibbon.Location = New System.Drawing.Point(10, 225)
        Me.gbRibbon.Name = "gbRibbon"
        Me.gbRibbon.Size = New System.Drawing.Size(796, 91)
        Me.gbRibbon.TabIndex = 3
        Me.gbRibbon.TabStop = False
        Me.gbRibbon.Text = "Ribbon"
        '
        'cmbExplorerRibbonStartsMinimized
        '
        Me.cmbExplorerRibbonStartsMinimized.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExplorerRibbonStartsMinimized.Enabled = False
        Me.cmbExplorerRibbonStartsMinimized.FormattingEnabled = True
        Me.cmbExplorerRibbonStartsMinimized.Location = New System.Drawing.Point(82, 30)
        Me.cmbExplorerRibbonStartsMinimized.Name = "cmbExplorerRibbonStartsMinimized"
        Me.cmbExplorerRibbonStartsMinimized.Size = New System.Drawing.Size(202, 23)
        Me.cmbExplorerRibbonStartsMinimized.TabIndex = 1
        '
        'gbFolderView
        '
        Me.gbFolderView.BackColor = System.Drawing.Color.Transparent
        Me.gbFolderView.Controls.Add(Me.btnXResetAllFolders)
        Me.gbFolderView.Controls.Add(Me.cmbAutoArrange)
        Me.gbFolderView.Controls.Add(Me.cbFolderType)
        Me.gbFolderView.Controls.Add(Me.cbDisableAutoArrange)
        Me.gbFolderView.Controls.Add(Me.cbNoStrCmpLogical)
        Me.gbFolderView.Controls.Add(Me.cbFolderTemplate)
        Me.gbFolderView.Location = New System.Drawing.Point(10, 9)
        Me.gbFolderView.Name = "gbFolderView"
        Me.gbFolderView.Size = New System.Drawing.Size(796, 98)
        Me.gbFolderView.TabIndex = 0
        Me.gbFolderView.TabStop = False
        Me.gbFolderView.Text = "Folder view"
        '
        'btnXResetAllFolders
        '
        Me.btnXResetAllFolders.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXResetAllFolders.AutoSize = True
        Me.btnXResetAllFolders.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnXResetAllFolders.BackColor = System.Drawing.Color.Transparent
        Me.btnXResetAllFolders.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnXResetAllFolders.Location = New System.Drawing.Point(393, 56)
        Me.btnXResetAllFolders.Name = "btnXResetAllFolders"
        Me.btnXResetAllFolders.Size = New System.Drawing.Size(216, 32)
        Me.btnXResetAllFolders.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2010
        Me.btnXResetAllFolders.Symbol = ""
        Me.btnXResetAllFolders.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnXResetAllFolders.TabIndex = 5
        Me.btnXResetAllFolders.Text = "Reset All Previously Customized Folders"
        Me.btnXResetAllFolders.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'cmbAutoArrange
        '
        Me.cmbAutoArrange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAutoArrange.Enabled = False
        Me.cmbAutoArrange.FormattingEnabled = True
        Me.cmbAutoArrange.Location = New System.Drawing.Point(609, 24)
        Me.cmbAutoArrange.Name = "cmbAutoArrange"
        Me.cmbAutoArrange.Size = New System.Drawing.Size(59, 23)
        Me.cmbAutoArrange.TabIndex = 2
        '
        'cbFolderType
        '
        Me.cbFolderType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFolderType.Enabled = False
        Me.cbFolderType.FormattingEnabled = True
        Me.cbFolderType.Location = New System.Drawing.Point(128, 58)
        Me.cbFolderType.Name = "cbFolderType"
        Me.cbFolderType.Size = New System.Drawing.Size(156, 23)
        Me.cbFolderType.TabIndex = 4
        '
        'grbDisableThumbnails
        '
        Me.grbDisableThumbnails.BackColor = System.Drawing.Color.Transparent
        Me.grbDisableThumbnails.Controls.Add(Me.cbThumbnailBorder)
        Me.grbDisableThumbnails.Controls.Add(Me.cbNoThumbnailCache)
        Me.grbDisableThumbnails.Controls.Add(Me.cbDisableThumbnailsOnNetworkFolders)
        Me.grbDisableThumbnails.Controls.Add(Me.cbxThumbnailBorder)
        Me.grbDisableThumbnails.Controls.Add(Me.cbDisableImageThumbnails)
        Me.grbDisableThumbnails.Location = New System.Drawing.Point(10, 120)
        Me.grbDisableThumbnails.Name = "grbDisableThumbnails"
        Me.grbDisableThumbnails.Size = New System.Drawing.Size(796, 94)
        Me.grbDisableThumbnails.TabIndex = 1
        Me.grbDisableThumbnails.TabStop = False
        '
        'cbThumbnailBorder
        '
        Me.cbThumbnailBorder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbThumbnailBorder.Enabled = False
        Me.cbThumbnailBorder.FormattingEnabled = True
        Me.cbThumbnailBorder.Location = New System.Drawing.Point(522, 25)
        Me.cbThumbnailBorder.Name = "cbThumbnailBorder"
        Me.cbThumbnailBorder.Size = New System.Drawing.Size(146, 23)
        Me.cbThumbnailBorder.TabIndex = 2
        '
        'stiExplorer1
        '
        Me.stiExplorer1.AttachedControl = Me.stcpExplorer1
        Me.stiExplorer1.GlobalItem = False
        Me.stiExplorer1.Name = "stiExplorer1"
        Me.stiExplorer1.Symbol = ""
        Me.stiExplorer1.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.stiExplorer1.Text = "Explorer (1)"
        '
        'stcpDesktop
        '
        Me.stcpDesktop.Controls.Add(Me.btnxSettingsSystemMultitasking)
        Me.stcpDesktop.Controls.Add(Me.GroupBox1)
        Me.stcpDesktop.Controls.Add(Me.cbNoDesktop)
        Me.stcpDesktop.Controls.Add(Me.cbRemoveShortcutShield)
        Me.stcpDesktop.Controls.Add(Me.cbEnablePreviewDesktop)
        Me.stcpDesktop.Controls.Add(Me.cbLink)
        Me.stcpDesktop.Controls.Add(Me.cbRemoveShortcutArrow)
        Me.stcpDesktop.Controls.Add(Me.cbPaintDesktopVersion)
        Me.stcpDesktop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.stcpDesktop.Location = New System.Drawing.Point(0, 40)
        Me.stcpDesktop.Name = "stcpDesktop"
        Me.stcpDesktop.Size = New System.Drawing.Size(816, 471)
        Me.stcpDesktop.TabIndex = 0
        Me.stcpDesktop.TabItem = Me.stiDesktop
        '
        'btnxSettingsSystemMultitasking
        '
        Me.btnxSettingsSystemMultitasking.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxSettingsSystemMultitasking.AutoSize = True
        Me.btnxSettingsSystemMultitasking.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnxSettingsSystemMultitasking.BackColor = System.Drawing.Color.Transparent
        Me.btnxSettingsSystemMultitasking.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnxSettingsSystemMultitasking.Location = New System.Drawing.Point(15, 430)
        Me.btnxSettingsSystemMultitasking.Name = "btnxSettingsSystemMultitasking"
        Me.btnxSettingsSystemMultitasking.Size = New System.Drawing.Size(219, 32)
        Me.btnxSettingsSystemMultitasking.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2010
        Me.btnxSettingsSystemMultitasking.Symbol = ""
        Me.btnxSettingsSystemMultitasking.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnxSettingsSystemMultitasking.TabIndex = 7
        Me.btnxSettingsSystemMultitasking.Text = "Multitasking Settings"
        Me.btnxSettingsSystemMultitasking.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.cboAltTabGrid_backgroundPercent)
        Me.GroupBox1.Controls.Add(Me.cbAltTabGrid_backgroundPercent)
        Me.GroupBox1.Controls.Add(Me.cboAltTabBackgroundDimmingLayer_percent)
        Me.GroupBox1.Controls.Add(Me.cbAltTabBackgroundDimmingLayer_percent)
        Me.GroupBox1.Controls.Add(Me.cbAltTabWallpaper)
        Me.GroupBox1.Controls.Add(Me.cbAltTabSettings)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 132)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(796, 146)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Alt + Tab Window"
        '
        'cboAltTabGrid_backgroundPercent
        '
        Me.cboAltTabGrid_backgroundPercent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAltTabGrid_backgroundPercent.Enabled = False
        Me.cboAltTabGrid_backgroundPercent.FormattingEnabled = True
        Me.cboAltTabGrid_backgroundPercent.Location = New System.Drawing.Point(295, 107)
        Me.cboAltTabGrid_backgroundPercent.Name = "cboAltTabGrid_backgroundPercent"
        Me.cboAltTabGrid_backgroundPercent.Size = New System.Drawing.Size(206, 23)
        Me.cboAltTabGrid_backgroundPercent.TabIndex = 5
        '
        'cboAltTabBackgroundDimmingLayer_percent
        '
        Me.cboAltTabBackgroundDimmingLayer_percent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAltTabBackgroundDimmingLayer_percent.Enabled = False
        Me.cboAltTabBackgroundDimmingLayer_percent.FormattingEnabled = True
        Me.cboAltTabBackgroundDimmingLayer_percent.Location = New System.Drawing.Point(269, 69)
        Me.cboAltTabBackgroundDimmingLayer_percent.Name = "cboAltTabBackgroundDimmingLayer_percent"
        Me.cboAltTabBackgroundDimmingLayer_percent.Size = New System.Drawing.Size(232, 23)
        Me.cboAltTabBackgroundDimmingLayer_percent.TabIndex = 3
        '
        'cbNoDesktop
        '
        Me.cbNoDesktop.AutoSize = True
        Me.cbNoDesktop.BackColor = System.Drawing.Color.Transparent
        Me.cbNoDesktop.Location = New System.Drawing.Point(420, 92)
        Me.cbNoDesktop.Name = "cbNoDesktop"
        Me.cbNoDesktop.Size = New System.Drawing.Size(257, 19)
        Me.cbNoDesktop.TabIndex = 5
        Me.cbNoDesktop.Text = "Hide The Contents on Desktop from View"
        Me.cbNoDesktop.UseVisualStyleBackColor = True
        '
        'stiDesktop
        '
        Me.stiDesktop.AttachedControl = Me.stcpDesktop
        Me.stiDesktop.GlobalItem = False
        Me.stiDesktop.Name = "stiDesktop"
        Me.stiDesktop.Symbol = ""
        Me.stiDesktop.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.stiDesktop.Text = "Desktop"
        '
        'stcpStart
        '
        Me.stcpStart.Controls.Add(Me.btnxSettingsStart)
        Me.stcpStart.Controls.Add(Me.btnxWindowsAppSettings)
        Me.stcpStart.Controls.Add(Me.btnxStartMenuManager)
        Me.stcpStart.Controls.Add(Me.gbTile)
        Me.stcpStart.Controls.Add(Me.gbPowerMenu)
        Me.stcpStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.stcpStart.Location = New System.Drawing.Point(0, 40)
        Me.stcpStart.Name = "stcpStart"
        Me.stcpStart.Size = New System.Drawing.Size(816, 471)
        Me.stcpStart.TabIndex = 0
        Me.stcpStart.TabItem = Me.stiStart
        '
        'btnxSettingsStart
        '
        Me.btnxSettingsStart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxSettingsStart.AutoSize = True
        Me.btnxSettingsStart.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnxSettingsStart.BackColor = System.Drawing.Color.Transparent
        Me.btnxSettingsStart.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnxSettingsStart.Location = New System.Drawing.Point(15, 430)
        Me.btnxSettingsStart.Name = "btnxSettingsStart"
        Me.btnxSettingsStart.Size = New System.Drawing.Size(127, 32)
        Me.btnxSettingsStart.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2010
        Me.btnxSettingsStart.Symbol = ""
        Me.btnxSettingsStart.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnxSettingsStart.TabIndex = 0
        Me.btnxSettingsStart.Text = "Settings Start"
        Me.btnxSettingsStart.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'btnxWindowsAppSettings
        '
        Me.btnxWindowsAppSettings.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxWindowsAppSettings.AutoSize = True
        Me.btnxWindowsAppSettings.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnxWindowsAppSettings.BackColor = System.Drawing.Color.Transparent
        Me.btnxWindowsAppSettings.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnxWindowsAppSettings.Location = New System.Drawing.Point(15, 390)
        Me.btnxWindowsAppSettings.Name = "btnxWindowsAppSettings"
        Me.btnxWindowsAppSettings.Size = New System.Drawing.Size(167, 32)
        Me.btnxWindowsAppSettings.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2010
        Me.btnxWindowsAppSettings.Symbol = ""
        Me.btnxWindowsAppSettings.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnxWindowsAppSettings.TabIndex = 4
        Me.btnxWindowsAppSettings.Text = "Apps Settings"
        Me.btnxWindowsAppSettings.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'btnxStartMenuManager
        '
        Me.btnxStartMenuManager.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxStartMenuManager.AutoSize = True
        Me.btnxStartMenuManager.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnxStartMenuManager.BackColor = System.Drawing.Color.Transparent
        Me.btnxStartMenuManager.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnxStartMenuManager.Location = New System.Drawing.Point(15, 350)
        Me.btnxStartMenuManager.Name = "btnxStartMenuManager"
        Me.btnxStartMenuManager.Size = New System.Drawing.Size(158, 32)
        Me.btnxStartMenuManager.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2010
        Me.btnxStartMenuManager.Symbol = ""
        Me.btnxStartMenuManager.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnxStartMenuManager.TabIndex = 3
        Me.btnxStartMenuManager.Text = "Start Menu Manager"
        Me.btnxStartMenuManager.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'gbTile
        '
        Me.gbTile.BackColor = System.Drawing.Color.Transparent
        Me.gbTile.Controls.Add(Me.cbNoTileApplicationNotification)
        Me.gbTile.Controls.Add(Me.cbNoUninstallFromStart)
        Me.gbTile.Controls.Add(Me.cbShowRunAsDifferentUserInStart)
        Me.gbTile.Location = New System.Drawing.Point(10, 10)
        Me.gbTile.Name = "gbTile"
        Me.gbTile.Size = New System.Drawing.Size(796, 102)
        Me.gbTile.TabIndex = 1
        Me.gbTile.TabStop = False
        Me.gbTile.Text = "Start Menu"
        '
        'gbPowerMenu
        '
        Me.gbPowerMenu.BackColor = System.Drawing.Color.Transparent
        Me.gbPowerMenu.Controls.Add(Me.cbNotShowLockOption)
        Me.gbPowerMenu.Controls.Add(Me.cbDisableStartMenuLogOff)
        Me.gbPowerMenu.Controls.Add(Me.cbDisableSleepOption)
        Me.gbPowerMenu.Controls.Add(Me.cbShowHibernateOption)
        Me.gbPowerMenu.Location = New System.Drawing.Point(10, 117)
        Me.gbPowerMenu.Name = "gbPowerMenu"
        Me.gbPowerMenu.Size = New System.Drawing.Size(796, 102)
        Me.gbPowerMenu.TabIndex = 2
        Me.gbPowerMenu.TabStop = False
        Me.gbPowerMenu.Text = "Power menu"
        '
        'cbDisableSleepOption
        '
        Me.cbDisableSleepOption.AutoSize = True
        Me.cbDisableSleepOption.BackColor = System.Drawing.Color.Transparent
        Me.cbDisableSleepOption.Location = New System.Drawing.Point(413, 29)
        Me.cbDisableSleepOption.Name = "cbDisableSleepOption"
        Me.cbDisableSleepOption.Size = New System.Drawing.Size(216, 19)
        Me.cbDisableSleepOption.TabIndex = 1
        Me.cbDisableSleepOption.Text = "Hide Sleep Option In Start Menu"
        Me.cbDisableSleepOption.UseVisualStyleBackColor = True
        '
        'cbShowHibernateOption
        '
        Me.cbShowHibernateOption.AutoSize = True
        Me.cbShowHibernateOption.BackColor = System.Drawing.Color.Transparent
        Me.cbShowHibernateOption.Location = New System.Drawing.Point(15, 29)
        Me.cbShowHibernateOption.Name = "cbShowHibernateOption"
        Me.cbShowHibernateOption.Size = New System.Drawing.Size(231, 19)
        Me.cbShowHibernateOption.TabIndex = 0
        Me.cbShowHibernateOption.Text = "Show Hibernate Option In Start Menu"
        Me.cbShowHibernateOption.UseVisualStyleBackColor = True
        '
        'stiStart
        '
        Me.stiStart.AttachedControl = Me.stcpStart
        Me.stiStart.GlobalItem = False
        Me.stiStart.Name = "stiStart"
        Me.stiStart.Symbol = ""
        Me.stiStart.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.stiStart.Text = "Start Menu"
        '
        'stcpExplorer2
        '
        Me.stcpExplorer2.Controls.Add(Me.btnxFolderOptionsView)
        Me.stcpExplorer2.Controls.Add(Me.gbOthers)
        Me.stcpExplorer2.Controls.Add(Me.gbSecurity)
        Me.stcpExplorer2.Controls.Add(Me.gbAppearance)
        Me.stcpExplorer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.stcpExplorer2.Location = New System.Drawing.Point(0, 40)
        Me.stcpExplorer2.Name = "stcpExplorer2"
        Me.stcpExplorer2.Size = New System.Drawing.Size(816, 471)
        Me.stcpExplorer2.TabIndex = 0
        Me.stcpExplorer2.TabItem = Me.stiExplorer2
        '
        'btnxFolderOptionsView
        '
        Me.btnxFolderOptionsView.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxFolderOptionsView.AutoSize = True
        Me.btnxFolderOptionsView.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnxFolderOptionsView.BackColor = System.Drawing.Color.Transparent
        Me.btnxFolderOptionsView.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnxFolderOptionsView.Location = New System.Drawing.Point(15, 430)
        Me.btnxFolderOptionsView.Name = "btnxFolderOptionsView"
        Me.btnxFolderOptionsView.Size = New System.Drawing.Size(164, 32)
        Me.btnxFolderOptionsView.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2010
        Me.btnxFolderOptionsView.Symbol = ""
        Me.btnxFolderOptionsView.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnxFolderOptionsView.TabIndex = 3
        Me.btnxFolderOptionsView.Text = "Folder Options View"
        Me.btnxFolderOptionsView.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'gbOthers
        '
        Me.gbOthers.BackColor = System.Drawing.Color.Transparent
        Me.gbOthers.Controls.Add(Me.tbCopyNameTemplateSuffix)
        Me.gbOthers.Controls.Add(Me.lblCopyNameTemplate)
        Me.gbOthers.Controls.Add(Me.tbCopyNameTemplatePrefix)
        Me.gbOthers.Controls.Add(Me.cbCopyNameTemplate)
        Me.gbOthers.Controls.Add(Me.tbRenameNameTemplate)
        Me.gbOthers.Controls.Add(Me.cbRenameNameTemplate)
        Me.gbOthers.Controls.Add(Me.cbTypeAhead)
        Me.gbOthers.Controls.Add(Me.cbAppendCompletion)
        Me.gbOthers.Location = New System.Drawing.Point(10, 225)
        Me.gbOthers.Name = "gbOthers"
        Me.gbOthers.Size = New System.Drawing.Size(796, 130)
        Me.gbOthers.TabIndex = 2
        Me.gbOthers.TabStop = False
        Me.gbOthers.Text = "Others setting"
        '
        'tbCopyNameTemplateSuffix
        '
        Me.tbCopyNameTemplateSuffix.Enabled = False
        Me.tbCopyNameTemplateSuffix.Location = New System.Drawing.Point(349, 91)
        Me.tbCopyNameTemplateSuffix.Name = "tbCopyNameTemplateSuffix"
        Me.tbCopyNameTemplateSuffix.Size = New System.Drawing.Size(56, 23)
        Me.tbCopyNameTemplateSuffix.TabIndex = 7
        '
        'lblCopyNameTemplate
        '
        Me.lblCopyNameTemplate.AutoSize = True
        Me.lblCopyNameTemplate.Enabled = False
        Me.lblCopyNameTemplate.Location = New System.Drawing.Point(307, 95)
        Me.lblCopyNameTemplate.Name = "lblCopyNameTemplate"
        Me.lblCopyNameTemplate.Size = New System.Drawing.Size(39, 15)
        Me.lblCopyNameTemplate.TabIndex = 6
        Me.lblCopyNameTemplate.Text = "Copy"
        '
        'tbCopyNameTemplatePrefix
        '
        Me.tbCopyNameTemplatePrefix.Enabled = False
        Me.tbCopyNameTemplatePrefix.Location = New System.Drawing.Point(247, 91)
        Me.tbCopyNameTemplatePrefix.Name = "tbCopyNameTemplatePrefix"
        Me.tbCopyNameTemplatePrefix.Size = New System.Drawing.Size(56, 23)
        Me.tbCopyNameTemplatePrefix.TabIndex = 5
        '
        'tbRenameNameTemplate
        '
        Me.tbRenameNameTemplate.Enabled = False
        Me.tbRenameNameTemplate.Location = New System.Drawing.Point(225, 59)
        Me.tbRenameNameTemplate.Name = "tbRenameNameTemplate"
        Me.tbRenameNameTemplate.Size = New System.Drawing.Size(96, 23)
        Me.tbRenameNameTemplate.TabIndex = 3
        '
        'gbSecurity
        '
        Me.gbSecurity.BackColor = System.Drawing.Color.Transparent
        Me.gbSecurity.Controls.Add(Me.cbNoViewContextMenu)
        Me.gbSecurity.Controls.Add(Me.cbcbFilePropertiesTab)
        Me.gbSecurity.Controls.Add(Me.cbFilePropertiesTab)
        Me.gbSecurity.Controls.Add(Me.cbNoFolderOptions)
        Me.gbSecurity.Controls.Add(Me.grbDisableFolderOption)
        Me.gbSecurity.Controls.Add(Me.grbContextMenu)
        Me.gbSecurity.Location = New System.Drawing.Point(10, 85)
        Me.gbSecurity.Name = "gbSecurity"
        Me.gbSecurity.Size = New System.Drawing.Size(796, 132)
        Me.gbSecurity.TabIndex = 1
        Me.gbSecurity.TabStop = False
        Me.gbSecurity.Text = "Security"
        '
        'cbcbFilePropertiesTab
        '
        CheckBoxProperties2.AutoSize = True
        CheckBoxProperties2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbcbFilePropertiesTab.CheckBoxProperties = CheckBoxProperties2
        Me.cbcbFilePropertiesTab.DisplayMemberSingleItem = ""
        Me.cbcbFilePropertiesTab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbcbFilePropertiesTab.Enabled = False
        Me.cbcbFilePropertiesTab.FormattingEnabled = True
        Me.cbcbFilePropertiesTab.Location = New System.Drawing.Point(165, 96)
        Me.cbcbFilePropertiesTab.Name = "cbcbFilePropertiesTab"
        Me.cbcbFilePropertiesTab.Size = New System.Drawing.Size(159, 23)
        Me.cbcbFilePropertiesTab.TabIndex = 5
        '
        'cbNoFolderOptions
        '
        Me.cbNoFolderOptions.AutoSize = True
        Me.cbNoFolderOptions.Location = New System.Drawing.Point(16, 27)
        Me.cbNoFolderOptions.Name = "cbNoFolderOptions"
        Me.cbNoFolderOptions.Size = New System.Drawing.Size(145, 19)
        Me.cbNoFolderOptions.TabIndex = 1
        Me.cbNoFolderOptions.Text = "Hide Folder Options"
        Me.cbNoFolderOptions.UseVisualStyleBackColor = True
        '
        'grbDisableFolderOption
        '
        Me.grbDisableFolderOption.Controls.Add(Me.cbRemoveShowHiddenFileOption)
        Me.grbDisableFolderOption.Location = New System.Drawing.Point(10, 28)
        Me.grbDisableFolderOption.Name = "grbDisableFolderOption"
        Me.grbDisableFolderOption.Size = New System.Drawing.Size(375, 56)
        Me.grbDisableFolderOption.TabIndex = 0
        Me.grbDisableFolderOption.TabStop = False
        '
        'grbContextMenu
        '
        Me.grbContextMenu.Controls.Add(Me.nudMultipleInvokePromptMinimum)
        Me.grbContextMenu.Controls.Add(Me.cbMultipleInvokePromptMinimum)
        Me.grbContextMenu.Location = New System.Drawing.Point(406, 28)
        Me.grbContextMenu.Name = "grbContextMenu"
        Me.grbContextMenu.Size = New System.Drawing.Size(375, 56)
        Me.grbContextMenu.TabIndex = 2
        Me.grbContextMenu.TabStop = False
        '
        'nudMultipleInvokePromptMinimum
        '
        Me.nudMultipleInvokePromptMinimum.Enabled = False
        Me.nudMultipleInvokePromptMinimum.Location = New System.Drawing.Point(199, 24)
        Me.nudMultipleInvokePromptMinimum.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudMultipleInvokePromptMinimum.Minimum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudMultipleInvokePromptMinimum.Name = "nudMultipleInvokePromptMinimum"
        Me.nudMultipleInvokePromptMinimum.Size = New System.Drawing.Size(51, 23)
        Me.nudMultipleInvokePromptMinimum.TabIndex = 1
        Me.nudMultipleInvokePromptMinimum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudMultipleInvokePromptMinimum.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'gbAppearance
        '
        Me.gbAppearance.BackColor = System.Drawing.Color.Transparent
        Me.gbAppearance.Controls.Add(Me.cbShowDriveLettersFirst)
        Me.gbAppearance.Controls.Add(Me.chkShowDriveLettersFirst)
        Me.gbAppearance.Location = New System.Drawing.Point(10, 7)
        Me.gbAppearance.Name = "gbAppearance"
        Me.gbAppearance.Size = New System.Drawing.Size(796, 70)
        Me.gbAppearance.TabIndex = 0
        Me.gbAppearance.TabStop = False
        Me.gbAppearance.Text = "Appearance"
        '
        'cbShowDriveLettersFirst
        '
        Me.cbShowDriveLettersFirst.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbShowDriveLettersFirst.Enabled = False
        Me.cbShowDriveLettersFirst.FormattingEnabled = True
        Me.cbShowDriveLettersFirst.Location = New System.Drawing.Point(74, 28)
        Me.cbShowDriveLettersFirst.Name = "cbShowDriveLettersFirst"
        Me.cbShowDriveLettersFirst.Size = New System.Drawing.Size(266, 23)
        Me.cbShowDriveLettersFirst.TabIndex = 1
        '
        'chkShowDriveLettersFirst
        '
        Me.chkShowDriveLettersFirst.AutoSize = True
        Me.chkShowDriveLettersFirst.Location = New System.Drawing.Point(15, 31)
        Me.chkShowDriveLettersFirst.Name = "chkShowDriveLettersFirst"
        Me.chkShowDriveLettersFirst.Size = New System.Drawing.Size(55, 19)
        Me.chkShowDriveLettersFirst.TabIndex = 0
        Me.chkShowDriveLettersFirst.Text = "Show"
        Me.chkShowDriveLettersFirst.UseVisualStyleBackColor = True
        '
        'stiExplorer2
        '
        Me.stiExplorer2.AttachedControl = Me.stcpExplorer2
        Me.stiExplorer2.GlobalItem = False
        Me.stiExplorer2.Name = "stiExplorer2"
        Me.stiExplorer2.Symbol = ""
        Me.stiExplorer2.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.stiExplorer2.Text = "Explorer (2)"
        '
        'btnxCompatibilityManager
        '
        Me.btnxCompatibilityManager.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxCompatibilityManager.AutoSize = True
        Me.btnxCompatibilityManager.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnxCompatibilityManager.BackColor = System.Drawing.Color.Transparent
        Me.btnxCompatibilityManager.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnxCompatibilityManager.Location = New System.Drawing.Point(19, 394)
        Me.btnxCompatibilityManager.Name = "btnxCompatibilityManager"
        Me.btnxCompatibilityManager.Size = New System.Drawing.Size(170, 32)
        Me.btnxCompatibilityManager.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2010
        Me.btnxCompatibilityManager.Symbol = ""
        Me.btnxCompatibilityManager.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnxCompatibilityManager.TabIndex = 208
        Me.btnxCompatibilityManager.Text = "Compatibility Manager"
        Me.btnxCompatibilityManager.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Right
        '
        'frmCustomSystem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.CancelButton = Me.btnXCancel
        Me.ClientSize = New System.Drawing.Size(816, 555)
        Me.Controls.Add(Me.SuperTabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomSystem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tweak Advance System "
        Me.gbQAT.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.stcpSystem.ResumeLayout(False)
        Me.stcpSystem.PerformLayout()
        Me.epOtherOptions.ResumeLayout(False)
        Me.gbKeyboard.ResumeLayout(False)
        Me.gbKeyboard.PerformLayout()
        Me.gbMouse.ResumeLayout(False)
        Me.gbMouse.PerformLayout()
        CType(Me.nudMouseHoverTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSystem.ResumeLayout(False)
        Me.gbSystem.PerformLayout()
        CType(Me.nudDragDropSensitivity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMenuShowDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMessageDuration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbPowerSettings.ResumeLayout(False)
        Me.grbPowerSettings.PerformLayout()
        Me.stcpTaskbar.ResumeLayout(False)
        Me.stcpTaskbar.PerformLayout()
        Me.grbDisableTaskbarCM.ResumeLayout(False)
        Me.grbDisableTaskbarCM.PerformLayout()
        Me.grbLockTaskbar.ResumeLayout(False)
        Me.grbLockTaskbar.PerformLayout()
        Me.grbThumbnailPreview.ResumeLayout(False)
        Me.grbThumbnailPreview.PerformLayout()
        CType(Me.nudNumThumbnails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudExtendedUIHoverTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudThumbSpacingYPx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudThumbSpacingXPx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTaskbarThumbnailSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stcpNotification.ResumeLayout(False)
        Me.stcpNotification.PerformLayout()
        CType(Me.nudTaskbarPeopleCapacity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbNotifyIcon.ResumeLayout(False)
        Me.grbNotifyIcon.PerformLayout()
        Me.stcpExplorer1.ResumeLayout(False)
        Me.stcpExplorer1.PerformLayout()
        Me.gbRibbon.ResumeLayout(False)
        Me.gbRibbon.PerformLayout()
        Me.gbFolderView.ResumeLayout(False)
        Me.gbFolderView.PerformLayout()
        Me.grbDisableThumbnails.ResumeLayout(False)
        Me.grbDisableThumbnails.PerformLayout()
        Me.stcpDesktop.ResumeLayout(False)
        Me.stcpDesktop.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.stcpStart.ResumeLayout(False)
        Me.stcpStart.PerformLayout()
        Me.gbTile.ResumeLayout(False)
        Me.gbTile.PerformLayout()
        Me.gbPowerMenu.ResumeLayout(False)
        Me.gbPowerMenu.PerformLayout()
        Me.stcpExplorer2.ResumeLayout(False)
        Me.stcpExplorer2.PerformLayout()
        Me.gbOthers.ResumeLayout(False)
        Me.gbOthers.PerformLayout()
        Me.gbSecurity.ResumeLayout(False)
        Me.gbSecurity.PerformLayout()
        Me.grbDisableFolderOption.ResumeLayout(False)
        Me.grbDisableFolderOption.PerformLayout()
        Me.grbContextMenu.ResumeLayout(False)
        Me.grbContextMenu.PerformLayout()
        CType(Me.nudMultipleInvokePromptMinimum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbAppearance.ResumeLayout(False)
        Me.gbAppearance.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
