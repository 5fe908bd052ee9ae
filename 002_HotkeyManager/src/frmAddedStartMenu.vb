' Lists Start Menu shortcuts from the all-users and current-user Start Menu folders so the user
' can pick one, then hands the pick back through AddedStartMenuDataTable. Load hides the form
' behind an initializing form, translates strings, applies DPI scaling and then scans both
' folders, in that order. Each shortcut becomes a ListView row whose subitem positions are fixed,
' and btnXOK reads those positions back. Search text is debounced by a timer before matches are
' counted.
Imports W10MPCL
Imports W10MPCL.MultiLanguage
Imports W10MPCL.StartMenuManager
Imports W10MPCL.Shortcut
Imports W10MPCL.FormSetting
Imports W10MPCL.SetListView
Imports W10MPCL.ListViewItemSorter
Imports W10MPCL.DPI
Imports W10MPCL.MyClsIcon

Public Class frmAddedStartMenu

    Dim objfrmInit As Form

    Private strAllUsers As String = "All Users"
    Private strCurrentUser As String = "Current User"

    Private Sub frmAddedStartMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form stays hidden during the scan, and the owned initializing form is shown instead;
        ' DoEvents lets that form paint before the blocking scan starts.
        Me.Visible = False

        objfrmInit = New frmInitializing
        objfrmInit.Show(Me)
        System.Windows.Forms.Application.DoEvents()

        SetFormAllControlsFontSize(Me)

        MultiLanguage()

        SetDPIScale()

        panFind.Height = txtFind.Height
        txtFind.Location = New Point(txtFind.Location.X, -1)

        ' Centres the checkbox vertically in the panel, e.g. a 20-pixel panel and a 13-pixel
        ' checkbox give (20-13)/2 = 3.5, which converts to 4.
        cbCheckSearched.Location = New Point(cbCheckSearched.Location.X, (panFind.Height - cbCheckSearched.Height) / 2)

        Dim DirectoryNameAllUsers As String = Environment.GetFolderPath(System.Environment.SpecialFolder.CommonStartMenu)
        ' The current user's folder is built from %APPDATA% and not from a special-folder
        ' constant.
        Dim DirectoryNameCurrentUser As String = System.Environment.ExpandEnvironmentVariables("%APPDATA%") & "\Microsoft\Windows\Start Menu\Programs"

        ' All-users rows are added first, so until a column is sorted they appear above the
        ' current-user rows.
        ScanAllFiles(DirectoryNameAllUsers, strAllUsers)
        ScanAllFiles(DirectoryNameCurrentUser, strCurrentUser)

        ' Runs after the scan, so OK starts disabled and the search panel is disabled when no
        ' shortcut was found.
        SetControlStatus(livAddedStartMenu)

        objfrmInit.Close()

        Me.Visible = True
    End Sub

    Private Sub MultiLanguage()
        ' In Chinese, the designer texts and field defaults are kept as they are.
        If CurrentLanguage = W10MPCL.MultiLanguage.LanguageType.Chinese.ToString Then

            Exit Sub
        End If

        ' strAllUsers and strCurrentUser are stored in every row, so they must be translated before
        ' the scan runs.
        StringUpdateLangText(strAllUsers, 111)
        StringUpdateLangText(strCurrentUser, 112)

        ComponentUpdateLangText(Me, 51)
        ComponentUpdateLangText(chName, 6)
        ComponentUpdateLangText(chUser, 52)
        ComponentUpdateLangText(btnXOK, 53)
        ComponentUpdateLangText(btnXCancel, 54)
    End Sub

    Private Sub SetDPIScale()
        ' Factor applied to the image list size below, e.g. 1.5.
        Dim objDPIScale As Single = GetDPIScale()

        'image
        pbFind.Image = GetImageFromMyDLLByDPI(Image_ID.ID104Find, 19)

        'control
        panFind.Height = txtFind.Height
        txtFind.Location = New Point(txtFind.Location.X, -1)
        cbCheckSearched.Location = New Point(cbCheckSearched.Location.X, (panFind.Height - cbCheckSearched.Height) / 2)

        ' Changing ImageSize discards images already in the list, so this must run before
        ' ScanAllFiles adds icons. At a 1.5 scale, 16x16 becomes 24x24.
        ImageList1.ImageSize = New Size(ImageList1.ImageSize.Width * objDPIScale, ImageList1.ImageSize.Height * objDPIScale)

        SetListViewColumnWidth(livAddedStartMenu)
    End Sub

    ''' <summary>
    ''' Depth-first recursive walk. An exception while listing a directory ends that directory's
    ''' walk silently, but a failure on one shortcut skips only that file.
    ''' </summary>
    Private Sub ScanAllFiles(DirectoryName As String, UserType As String)
        Try
            Dim RootFileSystemInfos As New System.IO.DirectoryInfo(DirectoryName)
            Dim FileSystemInfos As System.IO.FileSystemInfo() = RootFileSystemInfos.GetFileSystemInfos()

            For Each FileSystemInfo As System.IO.FileSystemInfo In FileSystemInfos
                If TypeOf FileSystemInfo Is System.IO.DirectoryInfo Then
                    ScanAllFiles(FileSystemInfo.FullName, UserType)
                ElseIf TypeOf FileSystemInfo Is System.IO.FileInfo Then
                    Try
                        If System.IO.Path.GetExtension(FileSystemInfo.FullName).ToLower = ".lnk" Then
                            ' Seven slots (0 to 6) that become the subitems in this order: display
                            ' name, .lnk path, target, user type, arguments, icon path, icon
                            ' index. btnXOK depends on these positions.
                            Dim str(6) As String
                            str(0) = GetShortcutDisplayName(FileSystemInfo.FullName, False)
                            str(1) = FileSystemInfo.FullName

                            Dim Shortcut As ShellShortcut = New ShellShortcut(str(1))
                            str(2) = Shortcut.Path
                            ' Shortcuts whose target path is empty get no row.
                            If str(2) <> "" Then
                                str(3) = UserType
                                str(4) = Shortcut.Arguments
                                str(5) = Shortcut.IconPath
                                str(6) = Shortcut.IconIndex

                                Dim lvt As New ListViewItem(str)

                                ' The icon comes from the .lnk file itself; when none is returned,
                                ' the item keeps no image index.
                                Dim IconFromFile As Icon = GetFileFolderDefaultIcon(str(1), IconSize.Large)
                                If IconFromFile IsNot Nothing Then
                                    ImageList1.Images.Add(IconFromFile)
                                    ' The icon just added is the last one in the list.
                                    lvt.ImageIndex = ImageList1.Images.Count - 1
                                End If

                                livAddedStartMenu.Items.Add(lvt)
                            End If
                        End If
                    Catch ex As Exception

                    End Try

                End If
            Next FileSystemInfo
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnXOK_Click(sender As Object, e As EventArgs) Handles btnXOK.Click
        ' OK is enabled only when SetControlStatus sees a selection, so there is an item here;
        ' only the first selected item is used.
        Dim objlvt As ListViewItem = livAddedStartMenu.SelectedItems(0)

        ' Each OK builds a new table, replacing any earlier result, while Cancel leaves it
        ' untouched. The user type and .lnk path are not copied.
        AddedStartMenuDataTable = New Data.DataTable

        AddedStartMenuDataTable.Columns.Add("Name")
        AddedStartMenuDataTable.Columns.Add("Path")
        AddedStartMenuDataTable.Columns.Add("Arguments")
        AddedStartMenuDataTable.Columns.Add("IconPath")
        AddedStartMenuDataTable.Columns.Add("IconIndex")

        AddedStartMenuDataTable.Rows.Add(objlvt.Text, objlvt.SubItems(2).Text, objlvt.SubItems(4).Text, objlvt.SubItems(5).Text, objlvt.SubItems(6).Text)

        Me.Close()
    End Sub

    Private Sub btnXCancel_Click(sender As Object, e As EventArgs) Handles btnXCancel.Click
        Me.Close()
    End Sub

    Private Sub livAddedStartMenu_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles livAddedStartMenu.ColumnClick
        SortByColumnClickEventArgs(livAddedStartMenu, e)
    End Sub

    Private Sub livAddedStartMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles livAddedStartMenu.SelectedIndexChanged
        SetControlStatus(livAddedStartMenu)
    End Sub

    ''' <summary>
    ''' Search is possible only when rows exist, and OK only when at least one row is selected.
    ''' </summary>
    Private Sub SetControlStatus(ListViewName As ListView)
        Dim listTotalCount As Integer = ListViewName.Items.Count
        Dim listCheckedCount As Integer = ListViewName.SelectedItems.Count

        If listTotalCount > 0 Then
            panFind.Enabled = True

            If listCheckedCount = 0 Then
                btnXOK.Enabled = False
            Else
                btnXOK.Enabled = True
            End If
        Else
            panFind.Enabled = False

            btnXOK.Enabled = False
        End If
    End Sub

    Private Sub txtFind_TextChanged(sender As Object, e As EventArgs) Handles txtFind.TextChanged
        ' Restarting the timer on every keystroke means the count refreshes only once typing
        ' pauses for the timer's interval.
        TimerFindText.Stop()
        TimerFindText.Start()
    End Sub

    Private Sub TimerFindText_Tick(sender As Object, e As EventArgs) Handles TimerFindText.Tick
        ' Stopping here makes each pause produce a single count.
        TimerFindText.Stop()

        lblFound.Text = GetMatchedListViewItemCount(livAddedStartMenu, txtFind.Text, New Byte() {0})
    End Sub

    Private Sub cbCheckSearched_CheckedChanged(sender As Object, e As EventArgs) Handles cbCheckSearched.CheckedChanged
        ' Applies the checkbox state to the rows matching the current search.
        SelectMatchedListViewItems(livAddedStartMenu, cbCheckSearched.Checked, False)
    End Sub
End Class
