' Fills a list view with one entry per ".ccp" file in a settings folder, after scaling the icon
' size to the screen DPI. Double-clicks and selection changes are then passed to AppHelper.
' Scaling runs first so the icons are added at the new size.
Imports System.IO
Imports System.Drawing
Imports System.Windows.Forms
Imports App.Payloads
Imports W10MPCL

Public Class frmModernSettings

    Private Sub frmModernSettings_Load(sender As Object, e As EventArgs) Handles Me.Load
        ControlsDPIScale()

        AppHelper.ApplyOptionsToListView(AppList)

        ' Suspends repainting while items are added; EndUpdate resumes it.
        AppList.BeginUpdate()

        Dim AddSettingAppFolder As String = Environment.ExpandEnvironmentVariables(WindowsSettingsShellFolder & AppPath)

        For Each iconFileFullName As String In Directory.GetFiles(AddSettingAppFolder, "*.ccp")
            Dim iconFileName As String = Path.GetFileName(iconFileFullName)

            If iconFileName <> "" Then
                ' For example "App_Display.ccp" gives "Display"; Replace drops every "App_" in the
                ' name, not only a leading one.
                Dim iconName As String = Path.GetFileNameWithoutExtension(iconFileFullName).Replace("App_", "")
                AppHelper.AddProgramToListView(OpenShellWindowsSettingsFolder & "_Apps", iconName, AppList, IconImageList, iconFileFullName, "", False, SettingsIconFolder & SettingsIconFile, SettingsIconIndex)
            End If
        Next

        AppList.EndUpdate()
    End Sub

    Private Sub ControlsDPIScale()
        Dim dScale As Single = DPI.GetDPIScale

        ' For example, a 32x32 size at scale 1.5 becomes 48x48, with CInt rounding any fraction.
        IconImageList.ImageSize = New Size(CInt(IconImageList.ImageSize.Width * dScale), CInt(IconImageList.ImageSize.Height * dScale))
    End Sub

    Private Sub livModernApp_DoubleClick(sender As Object, e As EventArgs) Handles AppList.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        AppHelper.ListViewItem_DoubleClick(CType(sender, ListView))
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub livModernApp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AppList.SelectedIndexChanged
        AppHelper.ListView_SelectedIndexChanged(AppList)
    End Sub
End Class
