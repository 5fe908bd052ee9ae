Imports System.IO
Imports Microsoft.Win32
Imports W10MPCL
Imports Xunit

Public Class W10MPCLTests

    ''' <summary>
    ''' Each call returns a new folder with a random name under the temp path.
    ''' </summary>
    Private Shared Function NewTempFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function

    <Fact>
    Public Sub ShellShortcut_ReadsTargetArgumentsAndIcon_AndEmptyPathWithoutTarget()
        Dim folder As String = NewTempFolder()
        WriteShortcut(Path.Combine(folder, "Tool.lnk"), "C:\Tools\tool.exe", "/quiet -x", "C:\Tools\tool.ico", 3)
        ' An empty target leaves out the LinkInfo block, so the link carries no local path.
        WriteShortcut(Path.Combine(folder, "Panel.lnk"), "")

        Dim tool As New Shortcut.ShellShortcut(Path.Combine(folder, "Tool.lnk"))
        ' Target, arguments and icon path come back as written, and the icon index 3 from the
        ' header.
        Assert.Equal({"C:\Tools\tool.exe", "/quiet -x", "C:\Tools\tool.ico"}, {tool.Path, tool.Arguments, tool.IconPath})
        Assert.Equal(3, tool.IconIndex)
        ' Without LinkInfo, Path is "" rather than Nothing.
        Assert.Equal("", New Shortcut.ShellShortcut(Path.Combine(folder, "Panel.lnk")).Path)
    End Sub

    <Fact>
    Public Sub LanguageTable_ReplacesTextWithPresentEntry_KeepsItWhenAbsent()
        Dim table As String = Path.Combine(NewTempFolder(), "English.txt")
        ' A header line and one entry, 111, so 112 has no text in the table.
        File.WriteAllLines(table, {"# header", "111=Everyone"})
        ' The table is shared state; the Finally resets it to Nothing so later tests see no table.
        MultiLanguage.Table = MultiLanguage.ReadTable(table)
        Try
            Dim present As String = "All Users", absent As String = "Current User"
            ' The text is passed by reference: an entry present in the table replaces it, an
            ' absent one leaves it as it was.
            MultiLanguage.StringUpdateLangText(present, 111)
            MultiLanguage.StringUpdateLangText(absent, 112)
            Assert.Equal({"Everyone", "Current User"}, {present, absent})
        Finally
            MultiLanguage.Table = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub MatchedItems_CountedInGivenColumnsIgnoringCase_ThenSelectedAndCleared()
        ' MultiSelect lets more than one matched row be selected at once.
        Using list As New ListView With {.MultiSelect = True}
            list.Items.Add(New ListViewItem({"Notepad", "editor"}))
            list.Items.Add(New ListViewItem({"Paint", "note taking"}))
            list.Items.Add(New ListViewItem({"NOTES", ""}))
            ' Column 0 only: "Notepad" and "NOTES" match "note" ignoring case, giving 2; adding
            ' column 1 brings in "Paint" through "note taking", giving 3, since rows are counted,
            ' not cells.
            Assert.Equal(2, SetListView.GetMatchedListViewItemCount(list, "note", New Byte() {0}))
            Assert.Equal(3, SetListView.GetMatchedListViewItemCount(list, "note", New Byte() {0, 1}))
            ' An empty search matches nothing.
            Assert.Equal(0, SetListView.GetMatchedListViewItemCount(list, "", New Byte() {0}))

            ' Selection acts on the matches of the latest count; the empty search just before left
            ' none, so the count is run again.
            SetListView.GetMatchedListViewItemCount(list, "note", New Byte() {0})
            SetListView.SelectMatchedListViewItems(list, True, False)
            Assert.Equal({True, False, True}, list.Items.Cast(Of ListViewItem)().Select(Function(i) i.Selected))
            ' False clears the selection.
            SetListView.SelectMatchedListViewItems(list, False, False)
            Assert.Equal(0, list.SelectedItems.Count)
        End Using
    End Sub

    <Fact>
    Public Sub FormatBytes_GivesNumberAndUnitInStepsOf1024()
        Assert.Equal({"1023", "B"}, FormatUnit.FormatBytes(1023))
        ' 1536 / 1024 = 1.5; ToString makes the expected text use the current culture's decimal
        ' mark.
        Assert.Equal({1.5.ToString(), "KB"}, FormatUnit.FormatBytes(1536))
        ' 500107862016 / 1024³ ≈ 465.7617, shown to two places as 465.76 GB.
        Assert.Equal({465.76.ToString(), "GB"}, FormatUnit.FormatBytes(500107862016))
    End Sub

    <Fact>
    Public Sub RegValue_WrittenAsStringUnderNewKey_ThenDeleted()
        Const subKey As String = "Software\W10MPCLTests\Layers\"
        Try
            ' The key does not exist yet; SetRegValue creates it and writes a REG_SZ value.
            MyClsREG_SZ.SetRegValue(Registry.CurrentUser, subKey, "C:\app.exe", "~ RUNASADMIN")
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(subKey)
                Assert.Equal("~ RUNASADMIN", key.GetValue("C:\app.exe"))
                Assert.Equal(RegistryValueKind.String, key.GetValueKind("C:\app.exe"))
            End Using
            MyClsREG_DeleteValue.DeleteRegValue(Registry.CurrentUser, subKey, "C:\app.exe")
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(subKey)
                ' Deleting the value leaves the key in place, now without values.
                Assert.Empty(key.GetValueNames())
            End Using
            ' A missing key is left alone.
            MyClsREG_DeleteValue.DeleteRegValue(Registry.CurrentUser, "Software\W10MPCLTests\Missing", "x")
        Finally
            Registry.CurrentUser.DeleteSubKeyTree("Software\W10MPCLTests", False)
        End Try
    End Sub

End Class
