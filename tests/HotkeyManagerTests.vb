Imports System.IO
Imports HotkeyManager
Imports W10MPCL.StartMenuManager
Imports Xunit

''' <summary>
''' Each test first resets the shared AddedStartMenuDataTable and repoints the process-wide APPDATA,
''' since both outlive a test; xUnit runs one class's tests one after another, so they don't
''' collide.
''' </summary>
Public Class HotkeyManagerTests

    ''' <summary>Points APPDATA at a new folder and returns its Start Menu programs folder (created).</summary>
    Private Shared Function NewStartMenu() As String
        ' A random folder per call keeps shortcuts written by one test out of another's list.
        Dim appData As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Environment.SetEnvironmentVariable("APPDATA", appData)
        Return Directory.CreateDirectory(Path.Combine(appData, "Microsoft", "Windows", "Start Menu", "Programs")).FullName
    End Function

    <Fact>
    Public Sub AddedStartMenu_ListsShortcutsWithTargets_FindSelects_OkHandsRowOn()
        AddedStartMenuDataTable = Nothing
        Dim programs As String = NewStartMenu()
        WriteShortcut(Path.Combine(programs, "Alpha.lnk"), "C:\Alpha\alpha.exe")
        ' Nested in a subfolder with arguments, icon path and icon index, so the test checks that
        ' subfolders are listed and that each field comes back in the handed-on row.
        WriteShortcut(Path.Combine(Directory.CreateDirectory(Path.Combine(programs, "Beta Suite")).FullName, "Beta.lnk"), "C:\Beta\beta.exe", "--fast", "C:\Beta\beta.ico", 2)
        ' With no target, this shortcut is expected to be left out of the list.
        WriteShortcut(Path.Combine(programs, "Control Item.lnk"), "")

        Using form As New frmAddedStartMenu()
            form.Show()
            ' Sorted first, because the test does not rely on the order the form lists items in.
            Assert.Equal({"Alpha", "Beta"}, form.livAddedStartMenu.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(t) t))
            Assert.False(form.btnXOK.Enabled)

            form.txtFind.Text = "bet"
            ' The found count does not change as soon as the text is set, so messages are pumped
            ' until it reads 1, for at most five seconds.
            Dim deadline As Date = Now.AddSeconds(5)
            Do While form.lblFound.Text <> "1" AndAlso Now < deadline
                Application.DoEvents()
            Loop
            Assert.Equal("1", form.lblFound.Text)
            form.cbCheckSearched.Checked = True
            Assert.True(form.btnXOK.Enabled)
            form.btnXOK.PerformClick()
        End Using

        ' Name, target, arguments, icon path and icon index, the index as text.
        Assert.Equal({"Beta", "C:\Beta\beta.exe", "--fast", "C:\Beta\beta.ico", "2"}, AddedStartMenuDataTable.Rows.Cast(Of DataRow)().Single().ItemArray)
    End Sub

    <Fact>
    Public Sub AddedStartMenu_Cancel_HandsNothingOn()
        AddedStartMenuDataTable = Nothing
        WriteShortcut(Path.Combine(NewStartMenu(), "Alpha.lnk"), "C:\Alpha\alpha.exe")
        Using form As New frmAddedStartMenu()
            form.Show()
            ' A selection followed by Cancel must still leave the table Nothing.
            form.livAddedStartMenu.Items(0).Selected = True
            form.btnXCancel.PerformClick()
        End Using
        Assert.Null(AddedStartMenuDataTable)
    End Sub

    <Fact>
    Public Sub AddedStartMenu_EmptyFolder_DisablesOkAndFind()
        AddedStartMenuDataTable = Nothing
        NewStartMenu()
        Using form As New frmAddedStartMenu()
            form.Show()
            Assert.Equal(0, form.livAddedStartMenu.Items.Count)
            Assert.False(form.btnXOK.Enabled)
            Assert.False(form.panFind.Enabled)
        End Using
    End Sub

End Class
