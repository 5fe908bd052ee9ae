' Fills a device list view when the form loads and hands double-click and selection events to
' shared AppHelper routines. On load, the icon size is scaled by the display DPI first, then the
' list options are applied, then entries are added between BeginUpdate and EndUpdate.
Imports App.Payloads

Partial Public Class frmDevices
    Inherits Form

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

    Private Sub frmDevices_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Scaling comes before any entry is added, so the icon size is fixed before icons go into
        ' DeviceIcons.
        AdjustDPI()

        AppHelper.ApplyOptionsToListView(DeviceList)

        ' BeginUpdate holds repainting until EndUpdate below, so the list redraws once instead of
        ' after each added entry.
        DeviceList.BeginUpdate()
        AppHelper.AddToListView("Audio Device", DeviceList, DeviceIcons)
        AppHelper.AddToListView("Biometric Device", DeviceList, DeviceIcons)
        AppHelper.AddToListView("Bluetooth", DeviceList, DeviceIcons)
        AppHelper.AddToListView("Computer", DeviceList, DeviceIcons)
        AppHelper.AddToListView("Disk Controller", DeviceList, DeviceIcons)
        AppHelper.AddToListView("Display Controller", DeviceList, DeviceIcons)
        AppHelper.AddToListView("Disk Drive", DeviceList, DeviceIcons)
        AppHelper.AddToListView("DVD Drive", DeviceList, DeviceIcons)
        AppHelper.AddToListView("Keyboard", DeviceList, DeviceIcons)
        AppHelper.AddToListView("Imaging Device", DeviceList, DeviceIcons)
        ' These entries go through AddProgramToListView with folder-prefixed paths and extra text
        ' arguments; the Mass Storage and Microchip entries pass empty strings for some of them.
        AppHelper.AddProgramToListView(AppHelper.SystemFolder & "Text1009", "Infrared Device", DeviceList, DeviceIcons, "Text1093", "Text1210", False, AppHelper.SystemFolder & "Text1594", "Text1617")
        AppHelper.AddProgramToListView(AppHelper.SystemFolder & "Text1620", "Mass Storage", DeviceList, DeviceIcons, "", "Text1692", False, "", "Text1617")
        AppHelper.AddProgramToListView(AppHelper.SystemFolder & "Text1009", "Memory Card Reader", DeviceList, DeviceIcons, "Text1806", "Text1875", False, AppHelper.SystemFolder & "Text2041", "Text1617")
        AppHelper.AddProgramToListView(AppHelper.SystemFolder & "Text1009", "Management Controller", DeviceList, DeviceIcons, "Text2083", "Text2174", False, AppHelper.SystemFolder & "Text2201", "Text2226")
        AppHelper.AddProgramToListView(AppHelper.WindowsFolder & "Text2233", "Microchip", DeviceList, DeviceIcons, "", "Text2353", False, AppHelper.WindowsFolder & "Text2233", "Text1617")
        DeviceList.EndUpdate()
    End Sub
    Private Sub AdjustDPI()
        Dim dpi As Single = W10MPCL.DPI.GetDPIScale()
        ' For example, a 16x16 size at scale 1.5 becomes 24x24, and at 1.25 becomes 20x20.
        DeviceIcons.ImageSize = New Size(CInt(DeviceIcons.ImageSize.Width * dpi), CInt(DeviceIcons.ImageSize.Height * dpi))

    End Sub
    Private Sub livDevice_DoubleClick(sender As Object, e As EventArgs) Handles DeviceList.DoubleClick
        ' The wait cursor stays up until the shared handler returns.
        Me.Cursor = Cursors.WaitCursor
        AppHelper.ListViewItem_DoubleClick(CType(sender, ListView))
        Me.Cursor = Cursors.Default

    End Sub

    Public Sub livDevice_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DeviceList.SelectedIndexChanged
        ' Passes DeviceList itself rather than sender.
        AppHelper.ListView_SelectedIndexChanged(DeviceList)
    End Sub

End Class
