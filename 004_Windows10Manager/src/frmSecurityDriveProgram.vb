' Declares the controls and per-instance state of a security form with a program-restriction tab,
' an executable run list and a disk-immunity tab holding a drive tree, action buttons, a help
' picture and a select-all box. Creating the form first runs every field initializer, which sets
' its texts, two temp-folder .reg paths and a WMI connection, and then builds the controls.
' Disposal releases the component container before the base form.
Imports DevComponents.DotNetBar
Imports W10MPCL
Imports System.ServiceProcess
Imports System.Security.Principal
Imports DevComponents.AdvTree
Imports Microsoft.Win32
Imports DevComponents.DotNetBar.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmSecurityDriveProgram
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the class attach to these controls through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents ElementStyle4 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ElementStyle5 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents btnXSaveRestrictExe As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXRemoveRestrictExe As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXAddRestrictEXE As DevComponents.DotNetBar.ButtonX
    Friend WithEvents gbRunEXE As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The executable list shows two columns, chProgramRunSN and chProgramRunName.
    ''' </summary>
    Friend WithEvents atProgramRun As DevComponents.AdvTree.AdvTree
    Friend WithEvents chProgramRunSN As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents chProgramRunName As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents NodeConnector4 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle6 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ElementStyle7 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents btnXSaveRunExe As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXRemoveRunExe As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXAddRunExe As DevComponents.DotNetBar.ButtonX
    Friend WithEvents stiRestrictProgram As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpDiskImmunity As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents btnXSystemAutoPlay As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' The drive list has five columns: name, volume, type, file system and immunized state.
    ''' </summary>
    Friend WithEvents atDiskImmunity As DevComponents.AdvTree.AdvTree
    Friend WithEvents chDIName As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents chDIVolume As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents chDIType As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents chDIFileSystem As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents chDIImmunized As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents NodeConnector5 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle8 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ElementStyle9 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents btnXImmunize As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXUnimmunition As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pbImmunityHelp As System.Windows.Forms.PictureBox
    Friend WithEvents cbImmunitySelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents stiDiskImmunity As DevComponents.DotNetBar.SuperTabItem

    ''' <summary>
    ''' Each form instance creates its own security helper when the form is constructed.
    ''' </summary>
    Private objMyClsSysSecurity As New Moudle_Function.MyClsSysSecurity
    ''' <summary>
    ''' These texts are ordinary instance fields, not constants, so code can reassign them for each
    ''' form instance.
    ''' </summary>
    Private strHideDriveHelp As String = "Hide all drives"
    Private strDiskWriteProtectionHelp As String = "Prevent access to drives via My Computer"
    Private strRestrictAppHelp As String = "Prevent all drives updates"
    Private strAppCanRunHelp As String = "Prevent access to Removable Storage Devices"
    Private strImmunityHelp As String = "Prevent access Run Executable from USB Storage"
    Private str7 As String = "System.ThisPCPolicy"
    Private str8 As String = "NoDrives"
    Private str9 As String = "NoViewOnDrive"
    Private str10 As String = "NoFileMenu"
    Private str11 As String = "NoSaveSettings"
    Private str12 As String = "Removable Disks: Deny Write Access"
    Private str13 As String = "Removable Disks: Deny Read Access"
    Private strDenyExecute As String = "Deny Execute Access"
    Private strDenyRead As String = "Deny Read Ariutecture"
    Private strDenyWrite As String = "Deny Write Access"
    Private str18 As String = "Removable Disks: Deny Write Pernission"
    Private str19 As String = "Removable Disks: Deny Read Pernission"
    Private str20 As String = "Disabled"
    Private str21 As String = "Enabled"
    ''' <summary>
    ''' The path is joined by plain string concatenation, so no separator is inserted between the
    ''' temp folder value and the file name.
    ''' </summary>
    Private diskReadOnlyFileName As String = W10MPCL.KnownFolder.Folder_UserTemp & "Windows10ManagerDiskWP.reg"
    Private diskRestoreFileName As String = W10MPCL.KnownFolder.Folder_UserTemp & "Windows10ManagerDiskES.reg"
    ''' <summary>
    ''' GetObject late-binds to the WMI root\cimv2 namespace on the local machine, shown as ".". It
    ''' runs as a field initializer during construction, so a WMI failure is thrown from New before
    ''' any control exists.
    ''' </summary>
    Private objWMI As Object = GetObject("winmgmts:\\.\root\cimv2")

    ''' <summary>
    ''' Field initializers have already run by this point, so they cannot refer to designer
    ''' controls, which exist only after InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' Components are released only on an explicit Dispose call, not from finalization, and
            ' only if the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
