<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmCustomSystem
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field from here through btnxCompatibilityManager is declared Friend
    ''' WithEvents. Friend lets any code in the same assembly reach it. WithEvents is what allows a
    ''' method to bind to its events with a Handles clause, as the Click handler at the end of the
    ''' class does. Assigning a new instance to such a field moves those Handles bindings to the new
    ''' object, so a control replaced at run time keeps its handlers.
    ''' </summary>
    Friend WithEvents BalloonTip1 As DevComponents.DotNetBar.BalloonTip
    ''' <summary>
    ''' Button fields here use both the btnX and btnx prefixes. VB identifiers are case-insensitive,
    ''' so two names that differ only in that casing would clash at compile time. Every name in this
    ''' class differs beyond the prefix.
    ''' </summary>
    Friend WithEvents btnXRestore As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' An ImageList holds its images as a collection addressed by index or key. A control that uses
    ''' it shows an image only when the index or key it refers to exists in that collection.
    ''' </summary>
    Friend WithEvents ilDesktopIcon As System.Windows.Forms.ImageList
    ''' <summary>
    ''' FolderBrowserDialog1 and OpenFileDialog1 are kept as fields rather than created for each
    ''' use. Properties such as SelectedPath or FileName therefore stay on the same instance between
    ''' openings for as long as this form lives.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' A ContextMenuStrip appears only when it is assigned to a control's ContextMenuStrip property
    ''' or shown explicitly. Declaring the field does neither.
    ''' </summary>
    Friend WithEvents cmsDateFormat As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' BIRefreshDesktopIcon and the three ButtonItem fields after it are DotNetBar items, not
    ''' Windows Forms controls. They live in an item container rather than a Controls collection, so
    ''' code that walks Controls recursively will not find them.
    ''' </summary>
    Friend WithEvents BIRefreshDesktopIcon As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BIGotoFolder As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BIAddIEDesktopIcon As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BIDeleteDesktopIcon As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnXSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chkPersistBrowsers As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The fields below are grouped in blocks. Each block opens with a SuperTabControlPanel (stcp)
    ''' and closes with a SuperTabItem (sti) of the same suffix: System, Notification,
    ''' Taskbar/TaskBar, Desktop, Start, Explorer2 and Explorer1. The order of these field
    ''' declarations sets neither tab order nor which container a control sits in.
    ''' </summary>
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents stcpSystem As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents epOtherOptions As DevComponents.DotNetBar.ExpandablePanel
    ''' <summary>
    ''' GroupBox fields use the gb and grb prefixes, and GroupBox1 has none. Disabling a GroupBox
    ''' makes every child control report Enabled as False as well, which is a simple way to grey out
    ''' a whole section.
    ''' </summary>
    Friend WithEvents gbKeyboard As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' For this and every other ComboBox field in the class, SelectedIndex is -1 while nothing is
    ''' selected and SelectedItem is Nothing. Code that indexes a list with SelectedIndex must check
    ''' for -1 first.
    ''' </summary>
    Friend WithEvents cboDisableSystemKeys As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' For this and every other CheckBox field, Checked returns True for both the Checked and
    ''' Indeterminate states. Code that must tell those states apart has to read CheckState instead.
    ''' </summary>
    Friend WithEvents cbNoWinKeys As System.Windows.Forms.CheckBox
    Friend WithEvents cbDisableSystemKeys As System.Windows.Forms.CheckBox
    Friend WithEvents gbMouse As System.Windows.Forms.GroupBox
    Friend WithEvents btnxSystemMouse As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal. Storing it as an integer needs a conversion, and CInt
    ''' rounds halves to the nearest even number, so 2.5 becomes 2 while 3.5 becomes 4.
    ''' </summary>
    Friend WithEvents nudMouseHoverTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbMouseHoverTime As System.Windows.Forms.CheckBox
    Friend WithEvents lblMouseMS As System.Windows.Forms.Label
    Friend WithEvents gbSystem As System.Windows.Forms.GroupBox
    Friend WithEvents cbImmersiveContextMenu As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Assigning a Value outside a NumericUpDown's Minimum and Maximum throws
    ''' ArgumentOutOfRangeException. Numbers read from elsewhere must be clamped to that range
    ''' before they are set, for example 0 when Minimum is 1.
    ''' </summary>
    Friend WithEvents nudMenuShowDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMenuShowDelayMS As System.Windows.Forms.Label
    Friend WithEvents cbMenuShowDelay As System.Windows.Forms.CheckBox
    Friend WithEvents cbNoLockScreen As System.Windows.Forms.CheckBox
    Friend WithEvents nudMessageDuration As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSecond As System.Windows.Forms.Label
    Friend WithEvents cbMessageDuration As System.Windows.Forms.CheckBox
    Friend WithEvents cbNtfsEnableLastAccessUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents cbVerboseStatus As System.Windows.Forms.CheckBox
    Friend WithEvents cbUserDuckingPreference As System.Windows.Forms.CheckBox
    Friend WithEvents grbPowerSettings As System.Windows.Forms.GroupBox
    Friend WithEvents btnxRestorePowerPlan As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXAdvancedPowerOptionsTweaker As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbAwayModeEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents cbDisableHibernate As System.Windows.Forms.CheckBox
    Friend WithEvents btnXSearchOptions As DevComponents.DotNetBar.ButtonX
    Friend WithEvents stiSystem As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpNotification As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents btnxSettingsNotifications As DevComponents.DotNetBar.ButtonX
    Friend WithEvents nudTaskbarPeopleCapacity As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbTaskbarPeopleCapacity As System.Windows.Forms.CheckBox
    Friend WithEvents cbShowSecondsInSystemClock As System.Windows.Forms.CheckBox
    Friend WithEvents cbDisableNotificationCenter As System.Windows.Forms.CheckBox
    Friend WithEvents cmbReplaceVan As System.Windows.Forms.ComboBox
    Friend WithEvents cbReplaceVan As System.Windows.Forms.CheckBox
    Friend WithEvents cbToastDisabled As System.Windows.Forms.CheckBox
    Friend WithEvents cbHideTouchKeyboard As System.Windows.Forms.CheckBox
    Friend WithEvents cbNoTrayItemsDisplay As System.Windows.Forms.CheckBox
    Friend WithEvents grbNotifyIcon As System.Windows.Forms.GroupBox
    Friend WithEvents cbShowWDIcon As System.Windows.Forms.CheckBox
    Friend WithEvents cbEnableMtcUvc As System.Windows.Forms.CheckBox
    Friend WithEvents cbEnableAutoTray As System.Windows.Forms.CheckBox
    Friend WithEvents cbNoAutoTrayNotify As System.Windows.Forms.CheckBox
    Friend WithEvents cbTaskbarNoNotification As System.Windows.Forms.CheckBox
    Friend WithEvents stiNotification As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpTaskbar As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents btnxTaskProperties As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbNoPinningToTaskbar As System.Windows.Forms.CheckBox
    Friend WithEvents cmbSearchboxTaskbarMode As System.Windows.Forms.ComboBox
    Friend WithEvents cbSearchboxTaskbarMode As System.Windows.Forms.CheckBox
    Friend WithEvents cbShowTaskViewButton As System.Windows.Forms.CheckBox
    Friend WithEvents cbNoTaskGrouping As System.Windows.Forms.CheckBox
    Friend WithEvents cbNoTrayContextMenu As System.Windows.Forms.CheckBox
    Friend WithEvents grbDisableTaskbarCM As System.Windows.Forms.GroupBox
    Friend WithEvents cbDisableLockTaskbarCM As System.Windows.Forms.CheckBox
    Friend WithEvents cbNoToolbarsOnTaskbar As System.Windows.Forms.CheckBox
    Friend WithEvents cbLockTaskbar As System.Windows.Forms.CheckBox
    Friend WithEvents grbLockTaskbar As System.Windows.Forms.GroupBox
    Friend WithEvents cbTaskbarNoRedock As System.Windows.Forms.CheckBox
    Friend WithEvents cbTaskbarNoResize As System.Windows.Forms.CheckBox
    Friend WithEvents cbTaskbarLockAll As System.Windows.Forms.CheckBox
    Friend WithEvents cbDisableTaskbarThumbnailPreview As System.Windows.Forms.CheckBox
    Friend WithEvents cbTaskbarNoPinnedList As System.Windows.Forms.CheckBox
    Friend WithEvents cbLastActiveClick As System.Windows.Forms.CheckBox
    Friend WithEvents grbThumbnailPreview As System.Windows.Forms.GroupBox
    Friend WithEvents nudNumThumbnails As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudExtendedUIHoverTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudThumbSpacingYPx As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudThumbSpacingXPx As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTaskbarThumbnailSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbNumThumbnails As System.Windows.Forms.CheckBox
    Friend WithEvents cbExtendedUIHoverTime As System.Windows.Forms.CheckBox
    Friend WithEvents cbThumbSpacingYPx As System.Windows.Forms.CheckBox
    Friend WithEvents cbThumbSpacingXPx As System.Windows.Forms.CheckBox
    Friend WithEvents cbTaskbarThumbnailSize As System.Windows.Forms.CheckBox
    Friend WithEvents lblYPix As System.Windows.Forms.Label
    Friend WithEvents lblXPix As System.Windows.Forms.Label
    Friend WithEvents lblWindowSizePix As System.Windows.Forms.Label
    Friend WithEvents lblThumDelayMS As System.Windows.Forms.Label
    Friend WithEvents stiTaskBar As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpDesktop As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents btnxSettingsSystemMultitasking As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboAltTabGrid_backgroundPercent As System.Windows.Forms.ComboBox
    Friend WithEvents cbAltTabGrid_backgroundPercent As System.Windows.Forms.CheckBox
    Friend WithEvents cboAltTabBackgroundDimmingLayer_percent As System.Windows.Forms.ComboBox
    Friend WithEvents cbAltTabBackgroundDimmingLayer_percent As System.Windows.Forms.CheckBox
    Friend WithEvents cbAltTabWallpaper As System.Windows.Forms.CheckBox
    Friend WithEvents cbAltTabSettings As System.Windows.Forms.CheckBox
    Friend WithEvents cbNoDesktop As System.Windows.Forms.CheckBox
    Friend WithEvents cbRemoveShortcutShield As System.Windows.Forms.CheckBox
    Friend WithEvents cbEnablePreviewDesktop As System.Windows.Forms.CheckBox
    Friend WithEvents cbLink As System.Windows.Forms.CheckBox
    Friend WithEvents cbRemoveShortcutArrow As System.Windows.Forms.CheckBox
    Friend WithEvents cbPaintDesktopVersion As System.Windows.Forms.CheckBox
    Friend WithEvents stiDesktop As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpStart As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents btnxSettingsStart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnxWindowsAppSettings As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnxStartMenuManager As DevComponents.DotNetBar.ButtonX
    Friend WithEvents gbTile As System.Windows.Forms.GroupBox
    Friend WithEvents cbNoTileApplicationNotification As System.Windows.Forms.CheckBox
    Friend WithEvents cbNoUninstallFromStart As System.Windows.Forms.CheckBox
    Friend WithEvents cbShowRunAsDifferentUserInStart As System.Windows.Forms.CheckBox
    Friend WithEvents gbPowerMenu As System.Windows.Forms.GroupBox
    Friend WithEvents cbNotShowLockOption As System.Windows.Forms.CheckBox
    Friend WithEvents cbDisableStartMenuLogOff As System.Windows.Forms.CheckBox
    Friend WithEvents cbDisableSleepOption As System.Windows.Forms.CheckBox
    Friend WithEvents cbShowHibernateOption As System.Windows.Forms.CheckBox
    Friend WithEvents stiStart As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpExplorer2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents btnxFolderOptionsView As DevComponents.DotNetBar.ButtonX
    Friend WithEvents gbOthers As System.Windows.Forms.GroupBox
    Friend WithEvents tbCopyNameTemplateSuffix As System.Windows.Forms.TextBox
    Friend WithEvents lblCopyNameTemplate As System.Windows.Forms.Label
    Friend WithEvents tbCopyNameTemplatePrefix As System.Windows.Forms.TextBox
    Friend WithEvents cbCopyNameTemplate As System.Windows.Forms.CheckBox
    Friend WithEvents tbRenameNameTemplate As System.Windows.Forms.TextBox
    Friend WithEvents cbRenameNameTemplate As System.Windows.Forms.CheckBox
    Friend WithEvents cbTypeAhead As System.Windows.Forms.CheckBox
    Friend WithEvents cbAppendCompletion As System.Windows.Forms.CheckBox
    Friend WithEvents gbSecurity As System.Windows.Forms.GroupBox
    Friend WithEvents cbNoViewContextMenu As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' cbcbFilePropertiesTab is a PresentationControls CheckBoxComboBox, not a standard Windows
    ''' Forms control. Its API differs from a plain ComboBox. cbFilePropertiesTab on the next line
    ''' is an ordinary CheckBox.
    ''' </summary>
    Friend WithEvents cbcbFilePropertiesTab As PresentationControls.CheckBoxComboBox
    Friend WithEvents cbFilePropertiesTab As System.Windows.Forms.CheckBox
    Friend WithEvents cbNoFolderOptions As System.Windows.Forms.CheckBox
    Friend WithEvents grbDisableFolderOption As System.Windows.Forms.GroupBox
    Friend WithEvents cbRemoveShowHiddenFileOption As System.Windows.Forms.CheckBox
    Friend WithEvents grbContextMenu As System.Windows.Forms.GroupBox
    Friend WithEvents nudMultipleInvokePromptMinimum As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbMultipleInvokePromptMinimum As System.Windows.Forms.CheckBox
    Friend WithEvents gbAppearance As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Despite the cb prefix, this field is a ComboBox. The CheckBox for the same option is
    ''' chkShowDriveLettersFirst, so in this class the prefix does not reliably give the control
    ''' type. ComboBoxes here also use the cmb, cbo and cb prefixes.
    ''' </summary>
    Friend WithEvents cbShowDriveLettersFirst As System.Windows.Forms.ComboBox
    Friend WithEvents chkShowDriveLettersFirst As System.Windows.Forms.CheckBox
    Friend WithEvents stiExplorer2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpExplorer1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents btnxFolderOptionsGeneral As DevComponents.DotNetBar.ButtonX
    Friend WithEvents gbRibbon As System.Windows.Forms.GroupBox
    Friend WithEvents gbQAT As System.Windows.Forms.GroupBox
    Friend WithEvents btnXResetQAT As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXRestoreQAT As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXBackupQAT As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbExplorerRibbonStartsMinimized As System.Windows.Forms.ComboBox
    Friend WithEvents cbExplorerRibbonStartsMinimized As System.Windows.Forms.CheckBox
    Friend WithEvents gbFolderView As System.Windows.Forms.GroupBox
    Friend WithEvents btnXResetAllFolders As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbAutoArrange As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' cbFolderType is a ComboBox, not a CheckBox, unlike most cb-prefixed fields around it.
    ''' </summary>
    Friend WithEvents cbFolderType As System.Windows.Forms.ComboBox
    Friend WithEvents cbDisableAutoArrange As System.Windows.Forms.CheckBox
    Friend WithEvents cbNoStrCmpLogical As System.Windows.Forms.CheckBox
    Friend WithEvents cbFolderTemplate As System.Windows.Forms.CheckBox
    Friend WithEvents cbDisableThumbnails As System.Windows.Forms.CheckBox
    Friend WithEvents grbDisableThumbnails As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' cbThumbnailBorder is the ComboBox and cbxThumbnailBorder is the CheckBox. Mixing them up
    ''' breaks any code that reads Checked or SelectedIndex, because each control has only one of
    ''' those members.
    ''' </summary>
    Friend WithEvents cbThumbnailBorder As System.Windows.Forms.ComboBox
    Friend WithEvents cbNoThumbnailCache As System.Windows.Forms.CheckBox
    Friend WithEvents cbDisableThumbnailsOnNetworkFolders As System.Windows.Forms.CheckBox
    Friend WithEvents cbxThumbnailBorder As System.Windows.Forms.CheckBox
    Friend WithEvents cbDisableImageThumbnails As System.Windows.Forms.CheckBox
    Friend WithEvents stiExplorer1 As DevComponents.DotNetBar.SuperTabItem
    ''' <summary>
    ''' cbAutoHideTaskbar through btnxCompatibilityManager are declared after the last tab item,
    ''' outside the stcp and sti blocks. Their position here says nothing about which tab page or
    ''' container holds them on the form.
    ''' </summary>
    Friend WithEvents cbAutoHideTaskbar As System.Windows.Forms.CheckBox
    Friend WithEvents lblPixels As System.Windows.Forms.Label
    Friend WithEvents nudDragDropSensitivity As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbDragDropSensitivity As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The Handles clause of btnxCompatibilityManager_Click names this field. Renaming the field,
    ''' or removing WithEvents from it, without updating that clause makes the class fail to
    ''' compile.
    ''' </summary>
    Friend WithEvents btnxCompatibilityManager As DevComponents.DotNetBar.ButtonX

    ''' <summary>
    ''' This field starts as Nothing and stays so until something assigns it. Any member access
    ''' through it before then raises a NullReferenceException.
    ''' </summary>
    Private o_MyClsPersonalSet As Moudle_Function.MyClsPersonalSet

    ''' <summary>
    ''' Like any Boolean field, it starts as False. It stays False until something sets it.
    ''' </summary>
    Private expandablePanelHeightChanged As Boolean
    ''' <summary>
    ''' str1 through str43 are forty-three private String fields, and each starts as Nothing rather
    ''' than an empty string until assigned. VB's = operator treats Nothing as equal to an empty
    ''' string, but calling Length, Trim or any other member on a field never set raises a
    ''' NullReferenceException.
    ''' </summary>
    Private str1 As String
    Private str2 As String
    Private str3 As String
    Private str4 As String
    Private str5 As String
    Private str6 As String
    Private str7 As String
    Private str8 As String
    Private str9 As String
    Private str10 As String
    Private str11 As String
    Private str12 As String
    Private str13 As String
    Private str14 As String
    Private str15 As String
    Private str16 As String
    Private str17 As String
    Private str18 As String
    Private str19 As String
    Private str20 As String
    Private str21 As String
    Private str22 As String
    Private str23 As String
    Private str24 As String
    Private str25 As String
    Private str26 As String
    Private str27 As String
    Private str28 As String
    Private str29 As String
    Private str30 As String
    Private str31 As String
    Private str32 As String
    Private str33 As String
    Private str34 As String
    Private str35 As String
    Private str36 As String
    Private str37 As String
    Private str38 As String
    Private str39 As String
    Private str40 As String
    Private str41 As String
    Private str42 As String
    Private str43 As String

    ''' <summary>
    ''' Each click creates a new frmCompatibleManager, so nothing entered in one opening carries
    ''' over to the next. The DialogResult from ShowDialog is discarded, so how the dialog was
    ''' closed has no effect on this form. This handler is reached only through the Handles binding
    ''' on the WithEvents field btnxCompatibilityManager.
    ''' </summary>
    Private Sub btnxCompatibilityManager_Click(sender As Object, e As EventArgs) Handles btnxCompatibilityManager.Click
        Using CompatibleManager As New frmCompatibleManager
            ' ShowDialog(Me) makes this form the owner and blocks the handler until the dialog
            ' closes. A form shown modally is only hidden when closed, not disposed. The Using
            ' block is what releases it, and it calls Dispose even if ShowDialog throws.
            CompatibleManager.ShowDialog(Me)
        End Using
    End Sub

End Class
