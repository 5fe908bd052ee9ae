''' <summary>Start Menu shortcuts handed between forms.</summary>
Public Class StartMenuManager

    ''' <summary>The shortcut chosen in frmAddedStartMenu (columns Name, Path, Arguments, IconPath, IconIndex); Nothing until one is chosen.</summary>
    Public Shared AddedStartMenuDataTable As DataTable

End Class
