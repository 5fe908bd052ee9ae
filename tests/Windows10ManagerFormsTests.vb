Imports System.IO
Imports DevComponents.AdvTree
Imports Microsoft.Win32
Imports Windows10Manager
Imports Xunit

Public Class Windows10ManagerFormsTests

    ''' <summary>
    ''' Per-user layers key: value names are full program paths, data the flag string.
    ''' </summary>
    Private Const LayersKey As String = "Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Layers"

    <Fact>
    Public Sub CompatibleManager_ListsRunAsAdminPrograms_AddsAndDeletes()
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        ' Only present and added are created on disk, so gone's entry points to a missing file.
        Dim present As String = Path.Combine(folder, "present.exe"), gone As String = Path.Combine(folder, "gone.exe"), added As String = Path.Combine(folder, "added.exe")
        File.WriteAllText(present, "")
        File.WriteAllText(added, "")
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(LayersKey)
            key.SetValue(present, "~ RUNASADMIN")
            key.SetValue(gone, "~ HIGHDPIAWARE")
        End Using
        Try
            Using form As New frmCompatibleManager()
                form.Show()
                Dim tree As AdvTree = form.atCompatibilityManager
                Dim goneNode As Node = tree.Nodes.Single(Function(n) n.Text = gone)
                Assert.Equal("~ HIGHDPIAWARE", goneNode.Cells(1).Text)
                ' A row whose program file is missing gets red text; an existing one has no style
                ' at all.
                Assert.Equal(Color.Red, goneNode.Style.TextColor)
                Assert.Null(tree.Nodes.Single(Function(n) n.Text = present).Style)
                Assert.Equal("Total: 2", form.lblTotalTip.Text)

                ' The Open dialog is answered from a timer set up before the click, since
                ' PerformClick waits until the dialog closes.
                ModalAnswer.FileDialog(added)
                form.btnXAdd.PerformClick()
                ' Added programs get the "~ RUNASADMIN" flag.
                Assert.Equal("~ RUNASADMIN", tree.Nodes.Single(Function(n) n.Text = added).Cells(1).Text)
                Assert.Equal("Total: 3", form.lblTotalTip.Text)

                ' Delete is enabled only while a row is selected.
                Assert.False(form.btnXDelete.Enabled)
                tree.SelectedNode = goneNode
                Assert.True(form.btnXDelete.Enabled)
                form.btnXDelete.PerformClick()
                Assert.DoesNotContain(goneNode, tree.Nodes)
                Assert.Equal("Total: 2", form.lblTotalTip.Text)
            End Using
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(LayersKey)
                ' After closing, the key holds added and present, and gone's value is removed from
                ' the registry as well.
                Assert.Equal({added, present}, key.GetValueNames().OrderBy(Function(n) n))
                Assert.Equal("~ RUNASADMIN", key.GetValue(added))
            End Using
        Finally
            Registry.CurrentUser.DeleteSubKeyTree(LayersKey)
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub CustomSystem_OpensWithItsResources()
        Using form As New frmCustomSystem()
            form.Show()
            Assert.Equal(1, form.ilDesktopIcon.Images.Count)
            Assert.NotNull(form.BIDeleteDesktopIcon.Image)
            Assert.NotEmpty(form.BalloonTip1.GetBalloonText(form.cbDragDropSensitivity))
        End Using
    End Sub

    <Fact>
    Public Sub CustomSystem_CompatibilityManagerButtonOpensTheRunAsAdministratorListOverIt()
        ' The timer runs on the UI thread, so it keeps ticking inside the modal loop the button
        ' starts.
        Using form As New frmCustomSystem(), closer As New Timer With {.Interval = 100}
            form.Show()
            Dim opened As frmCompatibleManager = Nothing, owner As Form = Nothing
            AddHandler closer.Tick,
                Sub()
                    opened = Application.OpenForms.OfType(Of frmCompatibleManager)().FirstOrDefault(Function(f) f.Modal)
                    If opened Is Nothing Then Return
                    ' Stopped first, so a later tick cannot find the closing dialog again.
                    closer.Stop()
                    ' The owner is read before Close so the test can check the dialog was opened
                    ' over the custom system form.
                    owner = opened.Owner
                    opened.Close()
                End Sub
            closer.Start()
            ' PerformClick returns only after the timer has closed the dialog, so opened and owner
            ' are set by the asserts below.
            form.btnxCompatibilityManager.PerformClick()
            Assert.NotNull(opened)
            Assert.Same(form, owner)
        End Using
    End Sub

End Class
