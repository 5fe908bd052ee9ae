Imports W10MPCL.StartMenuManager

''' <summary>
''' Shows the Start Menu picker as a dialog and hands the chosen shortcut on by printing its row
''' (Name, Path, Arguments, IconPath, IconIndex, tab-separated); Cancel prints nothing.
''' </summary>
Module Program
    Sub Main()
        Application.EnableVisualStyles()
        Dim picker As New frmAddedStartMenu
        ' Under Mono a list view's header stays blank once its form was hidden and shown again in
        ' Load, as this one is; setting its header style anew brings the clickable header back.
        AddHandler picker.Shown, Sub()
                                     picker.livAddedStartMenu.HeaderStyle = ColumnHeaderStyle.Nonclickable
                                     picker.livAddedStartMenu.HeaderStyle = ColumnHeaderStyle.Clickable
                                 End Sub
        picker.ShowDialog()
        If AddedStartMenuDataTable IsNot Nothing Then
            For Each row As DataRow In AddedStartMenuDataTable.Rows
                Console.WriteLine(String.Join(vbTab, row.ItemArray))
            Next
        End If
    End Sub
End Module
