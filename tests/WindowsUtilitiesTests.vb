Imports System.IO
Imports System.Reflection
Imports App.Payloads
Imports Microsoft.Win32
Imports WindowsUtilities
Imports Xunit

Public Class WindowsUtilitiesTests

    ''' <summary>
    ''' Per-user package repository: each subkey is one installed package, its subkeys the app ids.
    ''' </summary>
    Private Const PackagesKey As String = "Software\Classes\Local Settings\Software\Microsoft\Windows\CurrentVersion\AppModel\Repository\Packages"

    ' The pages start an entry on the list's DoubleClick, which only the control itself raises.
    Private Shared Sub DoubleClick(list As ListView)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Devices_ListsCategoriesAndPrograms_WithDescriptionsAsTooltips()
        Using form As New frmDevices()
            form.Show()
            ' The device list has 15 entries, 5 of which carry a description as tooltip.
            Assert.Equal(15, form.DeviceList.Items.Count)
            Assert.Equal(5, form.DeviceList.Items.Cast(Of ListViewItem)().Count(Function(i) i.ToolTipText <> ""))
        End Using
    End Sub

    <Fact>
    Public Sub ModernApps_ListsStoreAppsFromRegistry_AndDesktopEntries()
        ' Mono's registry keeps key names in lower case.
        Using packages As RegistryKey = Registry.CurrentUser.CreateSubKey(PackagesKey)
            ' Name parts: package name, version, architecture, then publisher id after the double
            ' underscore.
            Using package As RegistryKey = packages.CreateSubKey("contoso.notes_1.0.0.0_x64__abc123")
                package.SetValue("DisplayName", "Notes")
                ' The subkey name becomes the app id after "!".
                package.CreateSubKey("app").Close()
            End Using
            ' A display name pointing into the package's resources gives way to the package name.
            Using package As RegistryKey = packages.CreateSubKey("contoso.paint_2.0.0.0_x64__abc123")
                ' A display name starting with @{ gives way to the package name, the part before
                ' the first underscore, contoso.paint.
                package.SetValue("DisplayName", "@{Contoso.Paint?ms-resource://AppName}")
                package.CreateSubKey("app").Close()
            End Using
        End Using
        Try
            Using form As New frmModernApps()
                form.Show()
                Dim items As ListViewItem() = form.AppsList.Items.Cast(Of ListViewItem)().ToArray()
                ' 27 rows in all: the two store apps come first, as Take(2) relies on, and the
                ' remaining 25 are desktop entries.
                Assert.Equal(27, items.Length)
                ' Sorted by text so the checks do not depend on registry order; "contoso.paint"
                ' sorts before "Notes", leaving Notes at index 1.
                Dim apps As ListViewItem() = items.Take(2).OrderBy(Function(i) i.Text).ToArray()
                Assert.Equal({"contoso.paint", "Notes"}, apps.Select(Function(i) i.Text))
                ' The launch target joins the package name and publisher id, contoso.notes_abc123,
                ' then adds "!" and the app subkey name.
                Assert.Equal("shell:AppsFolder\contoso.notes_abc123!app", CType(apps(1).Tag, ProcessStartInfo).Arguments)
            End Using
        Finally
            ' The whole packages key is removed, including the two test packages.
            Registry.CurrentUser.DeleteSubKeyTree(PackagesKey)
        End Try
    End Sub

    <Fact>
    Public Sub ModernSettings_ListsOneEntryPerCcpFile_OpenedBySettingsOpener()
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        File.WriteAllText(Path.Combine(folder, "App_Alpha.ccp"), "")
        File.WriteAllText(Path.Combine(folder, "App_Beta.ccp"), "")
        ' The form takes its .ccp files from the folder named by this variable.
        Environment.SetEnvironmentVariable("MODERN_SETTINGS_FOLDER", folder)
        Try
            Using form As New frmModernSettings()
                form.Show()
                Dim items As ListViewItem() = form.AppList.Items.Cast(Of ListViewItem)().OrderBy(Function(i) i.Text).ToArray()
                ' Each entry shows the file name without "App_" and ".ccp".
                Assert.Equal({"Alpha", "Beta"}, items.Select(Function(i) i.Text))
                Dim start As ProcessStartInfo = CType(items(0).Tag, ProcessStartInfo)
                ' Every entry runs Settings_Apps from the program folder with the full .ccp path
                ' as argument.
                Assert.Equal(AppHelper.gCurrentDir & "Settings_Apps", start.FileName)
                Assert.Equal(Path.Combine(folder, "App_Alpha.ccp"), start.Arguments)
            End Using
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub DoubleClick_StartsEntryProgramWithArguments_AndSurvivesMissingProgram()
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim script As String = Path.Combine(folder, "opener.sh")
        ' The script writes to out and then renames it to args.txt, so args.txt appears only once
        ' it is complete and the poll below never reads it half-written.
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ""$@"" > """ & folder & "/out"" && mv """ & folder & "/out"" """ & folder & "/args.txt""" & vbLf)
        Process.Start("chmod", "+x " & script).WaitForExit()
        Try
            Using form As New frmDevices()
                form.Show()
                ' The first entry's program (the device manager) does not exist here.
                form.DeviceList.Items(0).Selected = True
                DoubleClick(form.DeviceList)

                ' Appended after the 15 built-in rows, so it sits at index 15 with arguments "one
                ' two".
                AppHelper.AddProgramToListView(script, "Script", form.DeviceList, form.DeviceIcons, "one two", "", False, "", "0")
                form.DeviceList.Items(15).Selected = True
                DoubleClick(form.DeviceList)
                Dim args As String = Path.Combine(folder, "args.txt")
                Dim waited As Integer = 0
                ' The script runs as a separate process, so the file is polled every 100 ms for at
                ' most 10000 ms.
                While Not File.Exists(args) AndAlso waited < 10000
                    Threading.Thread.Sleep(100)
                    waited += 100
                End While
                ' echo "$@" joins the arguments with spaces, so "one two" comes back the same
                ' whether it arrived as one argument or two.
                Assert.Equal("one two", File.ReadAllText(args).Trim())
            End Using
        Finally
            ' The folder and script are deleted even if an assert fails.
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
