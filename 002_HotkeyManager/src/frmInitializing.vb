''' <summary>
''' The splash shown while frmAddedStartMenu scans the Start Menu folders; the caller closes it
''' when the scan ends.
''' </summary>
Public Class frmInitializing

End Class
