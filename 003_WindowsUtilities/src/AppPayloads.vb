Imports System.ComponentModel
Imports System.IO
Imports Microsoft.Win32

' The forms import App.Payloads from the global namespace, outside the project's root namespace.
Namespace Global.App.Payloads

    ''' <summary>
    ''' Fills the pages' lists and starts their entries. Each entry keeps in its Tag the program and
    ''' arguments it starts.
    ''' </summary>
    Public NotInheritable Class AppHelper

        ''' <summary>Folder prefixes, each ending in a separator.</summary>
        Public Shared ReadOnly SystemFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.System) & Path.DirectorySeparatorChar
        Public Shared ReadOnly WindowsFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.Windows) & Path.DirectorySeparatorChar
        Public Shared ReadOnly gCurrentDir As String = Application.StartupPath & Path.DirectorySeparatorChar

        ''' <summary>The current user's installed Store packages, one subkey per app id under each.</summary>
        Private Const PackagesKey As String = "Software\Classes\Local Settings\Software\Microsoft\Windows\CurrentVersion\AppModel\Repository\Packages"

        Private Sub New()
        End Sub

        ''' <summary>Large icons, one entry selected at a time.</summary>
        Public Shared Sub ApplyOptionsToListView(list As ListView)
            list.View = View.LargeIcon
            list.MultiSelect = False
        End Sub

        ''' <summary>
        ''' Adds an entry showing <paramref name="text"/> with <paramref name="description"/> as its
        ''' tooltip. The icon comes from <paramref name="iconFile"/>, or from the program when that is
        ''' "". No managed call reads an icon by <paramref name="iconIndex"/>, so a file's first
        ''' icon is taken; a missing file gives no icon. A modern app's program is its app id.
        ''' </summary>
        Public Shared Sub AddProgramToListView(program As String, text As String, list As ListView, images As ImageList, arguments As String, description As String, isModernApp As Boolean, iconFile As String, iconIndex As String)
            Dim item As New ListViewItem(text) With {.ToolTipText = description}
            If isModernApp Then
                ' Windows starts a Store app by its app id through the shell's Apps folder.
                item.Tag = New ProcessStartInfo(WindowsFolder & "explorer.exe", "shell:AppsFolder\" & program)
            Else
                item.Tag = New ProcessStartInfo(program, arguments)
            End If
            If iconFile = "" Then iconFile = program
            If File.Exists(iconFile) Then
                images.Images.Add(Icon.ExtractAssociatedIcon(iconFile))
                item.ImageIndex = images.Images.Count - 1
            End If
            list.Items.Add(item)
        End Sub

        ''' <summary>A device category; it opens the system's device manager.</summary>
        Public Shared Sub AddToListView(name As String, list As ListView, images As ImageList)
            AddProgramToListView(SystemFolder & "devmgmt.msc", name, list, images, "", "", False, "", "0")
        End Sub

        ''' <summary>
        ''' Adds the current user's installed Store apps. The app id is the package family name (the
        ''' full name's first and last parts) and the app's key name.
        ''' </summary>
        Public Shared Sub getModernApps(list As ListView)
            Using packages As RegistryKey = Registry.CurrentUser.OpenSubKey(PackagesKey)
                If packages Is Nothing Then Return
                For Each fullName As String In packages.GetSubKeyNames()
                    Dim parts As String() = fullName.Split("_"c)
                    Using package As RegistryKey = packages.OpenSubKey(fullName)
                        ' A display name starting with "@" points into the package's resources.
                        Dim displayName As String = CStr(package.GetValue("DisplayName", ""))
                        If displayName = "" OrElse displayName.StartsWith("@") Then displayName = parts(0)
                        For Each appId As String In package.GetSubKeyNames()
                            AddProgramToListView(parts(0) & "_" & parts(parts.Length - 1) & "!" & appId, displayName, list, list.LargeImageList, "", "", True, "", "0")
                        Next
                    End Using
                Next
            End Using
        End Sub

        ''' <summary>
        ''' Starts the selected entry's program with its arguments. A program that can't be started
        ''' leaves the page as it is.
        ''' </summary>
        Public Shared Sub ListViewItem_DoubleClick(list As ListView)
            If list.SelectedItems.Count = 0 Then Return
            Try
                Process.Start(CType(list.SelectedItems(0).Tag, ProcessStartInfo))
            Catch ex As Win32Exception
            End Try
        End Sub

        Public Shared Sub ListView_SelectedIndexChanged(list As ListView)
            list.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        End Sub

    End Class

    ''' <summary>
    ''' The code's hidden strings. There is no table to read them from, so every offset gives "".
    ''' </summary>
    Public NotInheritable Class StringResources

        Private Sub New()
        End Sub

        Public Shared Function GetString(offset As Integer) As String
            Return ""
        End Function

    End Class

    ''' <summary>Where the Modern Settings page finds its *.ccp files, their opener and icon.</summary>
    Public Module ModernSettings

        ''' <summary>The folder holding the *.ccp files, named by this environment variable.</summary>
        Public ReadOnly WindowsSettingsShellFolder As String = "%MODERN_SETTINGS_FOLDER%"
        Public ReadOnly AppPath As String = Path.DirectorySeparatorChar

        ''' <summary>With "_Apps" appended: the program that opens a *.ccp file given as its argument.</summary>
        Public ReadOnly OpenShellWindowsSettingsFolder As String = AppHelper.gCurrentDir & "Settings"

        ''' <summary>The entries' icon file and the index of their icon in it.</summary>
        Public ReadOnly SettingsIconFolder As String = AppHelper.SystemFolder
        Public ReadOnly SettingsIconFile As String = "shell32.dll"
        Public ReadOnly SettingsIconIndex As String = "0"

    End Module

End Namespace
