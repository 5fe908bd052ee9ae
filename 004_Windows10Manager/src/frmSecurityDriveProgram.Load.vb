' Builds the drive and program security form when it loads, with tabs for hiding drives, disk
' write protection, removable storage, restricting programs and disk immunity. Load translates the
' texts first, then scales for DPI, then calls each tab's init routine, and finally attaches a
' help icon and balloon tip to each group. MultiLanguage fills the help string fields such as
' strHideDriveHelp, and Load reads them when it sets the tips. The tab change handler repositions
' the removable storage controls each time that tab is opened.
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports W10MPCL
Imports W10MPCL.MultiLanguage
Imports W10MPCL.FormSetting
Imports W10MPCL.Global_Variable

Partial Public Class frmSecurityDriveProgram
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Translation runs first because the help-tip captions below copy the texts of gbHideDrive,
    ''' gbDiskWriteProtection, gbRestrictEXE, gbRunEXE and stiDiskImmunity, and the help texts are
    ''' filled in by MultiLanguage; in the reverse order the tips would show untranslated captions.
    ''' </summary>
    Private Sub frmSecurityDriveProgram_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        MultiLanguage()
        SetDPIScale()

        ' Runs the hidden drive setup and then the write protection setup, so both disk groups are
        ' ready before their help tips are attached below.
        InitDisk()

        initRemovableStorage()

        initRestrictExe()
        initCanRun()

        initImmunition()

        ' Each help icon follows the same three steps: set the question icon, use its group's
        ' caption as the tip title, and use the matching help string as the tip body.
        pbHideRestrictDriveHelp.Image = questionIcon
        BalloonTip1.SetBalloonCaption(pbHideRestrictDriveHelp, gbHideDrive.Text)
        BalloonTip1.SetBalloonText(pbHideRestrictDriveHelp, strHideDriveHelp)

        pbDiskWriteProtection.Image = questionIcon
        BalloonTip1.SetBalloonCaption(pbDiskWriteProtection, gbDiskWriteProtection.Text)
        BalloonTip1.SetBalloonText(pbDiskWriteProtection, strDiskWriteProtectionHelp)

        pbRestrictAppHelp.Image = questionIcon
        BalloonTip1.SetBalloonCaption(pbRestrictAppHelp, gbRestrictEXE.Text)
        BalloonTip1.SetBalloonText(pbRestrictAppHelp, strRestrictAppHelp)

        pbAppCanRunHelp.Image = questionIcon
        BalloonTip1.SetBalloonCaption(pbAppCanRunHelp, gbRunEXE.Text)
        BalloonTip1.SetBalloonText(pbAppCanRunHelp, strAppCanRunHelp)

        pbImmunityHelp.Image = questionIcon
        BalloonTip1.SetBalloonCaption(pbImmunityHelp, stiDiskImmunity.Text)
        BalloonTip1.SetBalloonText(pbImmunityHelp, strImmunityHelp)

        ' This runs after all captions and texts are set, so every tip on BalloonTip1 is handled
        ' by the one shared ShowHelpTip handler when it is about to display.
        AddHandler BalloonTip1.BalloonDisplaying, AddressOf ShowHelpTip.BalloonTip_BalloonDisplaying

    End Sub

    Private Sub MultiLanguage()

        ' For English nothing is replaced, so controls and help strings keep the values they
        ' already hold, and Load copies those into the tips.
        If CurrentLanguage = LanguageType.English.ToString Then Exit Sub

        ComponentUpdateLangText(Me, 1980)
        ComponentUpdateLangText(btnXCancel, 54)

        ComponentUpdateLangText(stiHideDrives, 2274)
        ComponentUpdateLangText(stiRSD, 2275)
        ComponentUpdateLangText(stiRestrictProgram, 2276)
        ComponentUpdateLangText(stiDiskImmunity, 2277)

        ComponentUpdateLangText(gbHideDrive, 2278)
        ComponentUpdateLangText(chHiddenLetter, 2279)
        ComponentUpdateLangText(chHiddenVolume, 185)

        ComponentUpdateLangText(chHiddenCU, 109)
        ' Key 109 is used for both chHiddenCU and chHiddenAU, and key 2280 for both restricted
        ' columns, so the appended CU or AU suffix is the only thing that tells each pair apart.
        ' The "(" check stops a second suffix from being added when the translated text already
        ' has one in parentheses.
        If Not chHiddenCU.Text.Contains("(") Then chHiddenCU.Text &= vbCrLf & "(" & CU & ")"

        ComponentUpdateLangText(chRestrictedCU, 2280)
        If Not chRestrictedCU.Text.Contains("(") Then chRestrictedCU.Text &= vbCrLf & "(" & CU & ")"

        ComponentUpdateLangText(chHiddenAU, 109)
        If Not chHiddenAU.Text.Contains("(") Then chHiddenAU.Text &= vbCrLf & "(" & AU & ")"

        ComponentUpdateLangText(chRestrictedAU, 2280)
        If Not chRestrictedAU.Text.Contains("(") Then chRestrictedAU.Text &= vbCrLf & "(" & AU & ")"

        ComponentUpdateLangText(btnXApplyHideDrive, 471)

        ComponentUpdateLangText(gbDiskWriteProtection, 2283)
        ComponentUpdateLangText(chDiskName, 6)
        ComponentUpdateLangText(chDiskPartition, 21)
        ComponentUpdateLangText(chDiskType, 84)
        ComponentUpdateLangText(chDiskSize, 132)
        ComponentUpdateLangText(btnXEnableDiskWriteProtecion, 1410)
        ComponentUpdateLangText(btnXRestoreDiskWriteProtection, 116)
        ComponentUpdateLangText(cbbDeny_All, 2284)

        'Group: Removable Storage Device
        ComponentUpdateLangTextBallooTipText(cbCDDVD, BalloonTip1, 2285, 2286)
        ' Each call here takes two keys, so these checkboxes get translated text both on the
        ' control and in their BalloonTip1 entry.
        ComponentUpdateLangTextBallooTipText(cbRemovable, BalloonTip1, 2287, 2288)
        ComponentUpdateLangTextBallooTipText(cbWPD, BalloonTip1, 2289, 2290)
        ComponentUpdateLangTextBallooTipText(cbDenyRemovableDevices, BalloonTip1, 2639, 2640)
        ComponentUpdateLangTextBallooTipText(cbDisableUSBSTOR, BalloonTip1, 2291, 2292)
        ComponentUpdateLangTextBallooTipText(cbDisableOnSoftRemove, BalloonTip1, 2293, 2294)
        ComponentUpdateLangTextBallooTipText(cbDisableRemovableDriveIndexing, BalloonTip1, 2484, 2485)
        ComponentUpdateLangText(btnXRestoreRemovableStorage, 116)
        ComponentUpdateLangText(btnXSaveRemovableStorage, 47)

        'Group: Restrict Running of Application
        ComponentUpdateLangText(gbRestrictEXE, 2295)
        ComponentUpdateLangText(chRestricedProgramName, 6)
        ComponentUpdateLangText(chRestrictedProgramPath, 7)
        ComponentUpdateLangText(btnXAddRestrictEXE, 87)
        ComponentUpdateLangText(btnXRemoveRestrictExe, 45)
        ComponentUpdateLangText(btnXSaveRestrictExe, 47)

        'Group:  Run application that allowed by group policy
        ComponentUpdateLangText(gbRunEXE, 2296)
        ComponentUpdateLangText(chProgramRunSN, 1079)
        ComponentUpdateLangText(chProgramRunName, 798)
        ComponentUpdateLangText(btnXAddRunExe, 87)
        ComponentUpdateLangText(btnXRemoveRunExe, 45)
        ComponentUpdateLangText(btnXSaveRunExe, 47)

        'Group:  Disk Immunity
        ComponentUpdateLangText(chDIName, 6)
        ComponentUpdateLangText(chDIVolume, 185)
        ComponentUpdateLangText(chDIType, 84)
        ComponentUpdateLangText(chDIFileSystem, 186)
        ComponentUpdateLangText(chDIImmunized, 2297)
        ComponentUpdateLangText(cbImmunitySelectAll, 2)

        ComponentUpdateLangText(btnXSystemAutoPlay, 2298)
        ComponentUpdateLangText(btnXImmunize, 2299)
        ComponentUpdateLangText(btnXUnimmunition, 2300)

        'Help info
        StringUpdateLangText(strHideDriveHelp, 2301)
        StringUpdateLangText(strDiskWriteProtectionHelp, 2302)
        StringUpdateLangText(strRestrictAppHelp, 2303)
        StringUpdateLangText(strAppCanRunHelp, 2304)
        StringUpdateLangText(strImmunityHelp, 2305)

        ' These message fields are not used by this file's code. Translating them here keeps them
        ' in the selected language for any later use.
        StringUpdateLangText(str7, 2306)
        StringUpdateLangText(str8, 2307)
        StringUpdateLangText(str9, 2308)
        StringUpdateLangText(str10, 2309)
        StringUpdateLangText(str11, 991)


        StringUpdateLangText(str12, 2310)
        StringUpdateLangText(str13, 2244)
        StringUpdateLangText(strDenyExecute, 1508)
        StringUpdateLangText(strDenyRead, 2311)
        StringUpdateLangText(strDenyWrite, 2287)

        StringUpdateLangText(str18, 439)
        StringUpdateLangText(str19, 2312)
        StringUpdateLangText(str20, 1488)
        StringUpdateLangText(str21, 1489)

    End Sub

    Private Sub SuperTabControl1_SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabControl1.SelectedTabChanged
        ' Repositioning happens only when the removable storage tab becomes the selected tab. Each
        ' cbcb control is passed together with its checkbox and an offset of 0, so the layout
        ' follows checkbox text that may have changed length after translation.
        If SuperTabControl1.SelectedTab Is stiRSD Then
            ControlLocationFollowFront(cbCDDVD, cbcbCDDVD, 0)
            ControlLocationFollowFront(cbRemovable, cbcbRemovable, 0)
            ControlLocationFollowFront(cbWPD, cbcbWPD, 0)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the order hidden drives first, then write protection.
    ''' </summary>
    Private Sub InitDisk()
        InitNoDrivesAndNoViewOnDrive()
        InitDiskWriteProtection()
    End Sub
End Class
