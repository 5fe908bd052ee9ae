Imports W10MPCL.StartMenuManager

''' <summary>
''' Shows the Start Menu picker as a dialog and hands the chosen shortcut on by printing its row
''' (Name, Path, Arguments, IconPath, IconIndex, tab-separated); Cancel prints nothing.
''' </summary>
Module Program
    Sub Main()
        Application.EnableVisualStyles()
        Dim picker As New frmAddedStartMenu
        picker.ShowDialog()
        If AddedStartMenuDataTable IsNot Nothing Then
            For Each row As DataRow In AddedStartMenuDataTable.Rows
                Console.WriteLine(String.Join(vbTab, row.ItemArray))
            Next
        End If
    End Sub
End Module
