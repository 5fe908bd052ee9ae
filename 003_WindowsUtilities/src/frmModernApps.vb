Imports App.Payloads
Imports W10MPCL

''' <summary>
''' Builds a launcher list. On load, the form resizes its image list for the display's DPI and lets
''' AppHelper.getModernApps fill the AppsList list view. It then appends a fixed series of program
''' entries through AppHelper.AddProgramToListView, which stores their icons in Images.
''' Double-clicks and selection changes on the list view are passed to AppHelper under the same
''' list. Scaling must happen before any icon is added, and the modern apps are loaded before the
''' fixed entries are appended.
''' </summary>
Public Class frmModernApps

    ''' <summary>
    ''' Load runs once, before the form is first shown, so the list is filled once per form
    ''' instance. The three stages keep the order described at the top of this handler.
    ''' </summary>
    Private Sub frmModernApps_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs first so that every icon added below is stored at the scaled size.
        ListViewScaleImages()
        ' If this call throws, the rest of this handler does not run and none of the fixed entries
        ' below are added. Only the list view is passed here; Images is not.
        AppHelper.getModernApps(AppsList)
        ' Each desktop entry shares the same two path prefixes and passes False. The last argument
        ' is a distinct string counting down from "24" here to "0" for the final entry.
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Windows Explorer", AppsList, Images, StringResources.GetString(9638), StringResources.GetString(9784), False, Application.StartupPath & StringResources.GetString(10324), "24")
        ' Display names are literals here rather than resource lookups, so renaming an entry is a
        ' plain edit. Its other per-entry values come from the two resource indices after Images.
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Calculator (Win10)", AppsList, Images, StringResources.GetString(10360), StringResources.GetString(10467), False, Application.StartupPath & StringResources.GetString(10324), "23")
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Command Prompt", AppsList, Images, StringResources.GetString(11548), StringResources.GetString(11661), False, Application.StartupPath & StringResources.GetString(10324), "22")
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Control Panel", AppsList, Images, StringResources.GetString(12376), StringResources.GetString(12524), False, Application.StartupPath & StringResources.GetString(10324), "21")
        ' Each entry gets its own independent call. If one call throws, every entry after it in
        ' this handler is skipped.
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Google Chrome", AppsList, Images, StringResources.GetString(12827), StringResources.GetString(12961), False, Application.StartupPath & StringResources.GetString(10324), "20")
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Microsoft Paint (Win10)", AppsList, Images, StringResources.GetString(13288), StringResources.GetString(13413), False, Application.StartupPath & StringResources.GetString(10324), "19")
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Microsoft Remote Desktop (Win10)", AppsList, Images, StringResources.GetString(14194), StringResources.GetString(14307), False, Application.StartupPath & StringResources.GetString(10324), "18")
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Notepad (Win10)", AppsList, Images, StringResources.GetString(15216), StringResources.GetString(15358), False, Application.StartupPath & StringResources.GetString(10324), "17")
        ' The two resource indices for each entry are specific to that entry. Copying a line to
        ' add a program means giving it its own pair rather than reusing this one.
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "OneDrive", AppsList, Images, StringResources.GetString(16181), StringResources.GetString(16204), False, Application.StartupPath & StringResources.GetString(10324), "16")
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Run", AppsList, Images, StringResources.GetString(17277), StringResources.GetString(17312), False, Application.StartupPath & StringResources.GetString(10324), "15")
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Send to OneNote 2016", AppsList, Images, StringResources.GetString(17933), StringResources.GetString(17956), False, Application.StartupPath & StringResources.GetString(10324), "14")
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Firefox", AppsList, Images, StringResources.GetString(18987), StringResources.GetString(19026), False, Application.StartupPath & StringResources.GetString(10324), "13")
        ' The order of these calls follows the descending final string, not the alphabetical order
        ' of the display names.
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "SkyDrive Pro", AppsList, Images, StringResources.GetString(20043), StringResources.GetString(20062), False, Application.StartupPath & StringResources.GetString(10324), "12")
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Skype", AppsList, Images, StringResources.GetString(20843), StringResources.GetString(20862), False, Application.StartupPath & StringResources.GetString(10324), "11")
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Store", AppsList, Images, StringResources.GetString(21643), StringResources.GetString(21674), False, Application.StartupPath & StringResources.GetString(10324), "10")
        ' Unlike the other entries, this one passes an empty string as its second resource
        ' argument.
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Task Manager", AppsList, Images, StringResources.GetString(22321), "", False, Application.StartupPath & StringResources.GetString(10324), "9")
        ' From here on, each entry again passes two resource lookups, as the entries before Task
        ' Manager do.
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Visual Studio", AppsList, Images, StringResources.GetString(22345), StringResources.GetString(22364), False, Application.StartupPath & StringResources.GetString(10324), "8")
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Windows Defender", AppsList, Images, StringResources.GetString(22931), StringResources.GetString(22948), False, Application.StartupPath & StringResources.GetString(10324), "7")
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Windows Device Manager", AppsList, Images, StringResources.GetString(23403), StringResources.GetString(23442), False, Application.StartupPath & StringResources.GetString(10324), "6")
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Windows Explorer (WIN10)", AppsList, Images, StringResources.GetString(24223), StringResources.GetString(24244), False, Application.StartupPath & StringResources.GetString(10324), "5")
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Windows Registry Editor", AppsList, Images, StringResources.GetString(24805), StringResources.GetString(24840), False, Application.StartupPath & StringResources.GetString(10324), "4")
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Windows Spy++", AppsList, Images, StringResources.GetString(25201), StringResources.GetString(25226), False, Application.StartupPath & StringResources.GetString(10324), "3")
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Windows Update", AppsList, Images, StringResources.GetString(26135), StringResources.GetString(26178), False, Application.StartupPath & StringResources.GetString(10324), "2")
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Windows UI", AppsList, Images, StringResources.GetString(26499), StringResources.GetString(26522), False, Application.StartupPath & StringResources.GetString(10324), "1")
        ' The final strings run from "24" down to "0", one for each of the 25 entries. An entry
        ' added after this one would fall outside that countdown.
        Call AppHelper.AddProgramToListView(AppHelper.gCurrentDir & StringResources.GetString(4715), "Pictures", AppsList, Images, StringResources.GetString(26857), StringResources.GetString(26880), False, Application.StartupPath & StringResources.GetString(10324), "0")
    End Sub
    ''' <summary>
    ''' Changing ImageList.ImageSize discards any images already in the list, so this must run
    ''' before the helpers add icons to Images.
    ''' </summary>
    Private Sub ListViewScaleImages()
      ' The factor multiplies whatever ImageSize currently holds, so calling this again would
      ' compound it. At 1.5, 32 becomes 48 and then 72. ImageList accepts only dimensions from 1
      ' to 256, so from 32 any factor above 8 makes the assignment throw.
      Dim ScaleFactor As Single = DPI.GetDPIScale()
      ' The base size is the designer's 32x32, so a scale factor of 1.5 gives 48x48 and 1.25 gives
      ' 40x40. CInt rounds to the nearest whole pixel.
      Me.Images.ImageSize = New System.Drawing.Size(CInt(Me.Images.ImageSize.Width * ScaleFactor), CInt(Me.Images.ImageSize.Height * ScaleFactor))
    End Sub

    ''' <summary>
    ''' The handler is wired only to AppsList through its Handles clause, whatever its own name
    ''' suggests.
    ''' </summary>
    Private Sub livModernApps_DoubleClick(sender As Object, e As EventArgs) Handles AppsList.DoubleClick
      ' The wait cursor stays up for as long as ListViewItem_DoubleClick blocks. It is reset only after
      ' that call returns.
      Me.Cursor = Cursors.WaitCursor
      ' sender is cast to ListView, so wiring this handler to a control that is not a ListView
      ' makes the cast throw InvalidCastException before AppHelper is called.
      AppHelper.ListViewItem_DoubleClick(CType(sender, ListView))
      ' The form's cursor goes back to the default arrow, not to whatever cursor was set before
      ' the double-click.
      Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' ListView raises SelectedIndexChanged once for the deselect and once for the new select when
    ''' the selection moves, so this resize can run twice per click. It also runs when the selection
    ''' is cleared.
    ''' </summary>
    Public Sub livModernApps_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AppsList.SelectedIndexChanged
      ' The handler is Public, unlike the other handlers, so other code can call it directly. It
      ' ignores sender and e and forwards AppsList itself, so the call always targets this form's
      ' list whatever arguments are passed.
      AppHelper.ListView_SelectedIndexChanged(AppsList)
    End Sub

End Class
