Imports System.IO

''' <summary>Icons of files and the product's own images, sized for the screen's DPI.</summary>
Public Class MyClsIcon

    Public Enum IconSize
        Large
        Small
    End Enum

    ''' <summary>The product's image resources, by resource id.</summary>
    Public Enum Image_ID
        ID104Find = 104
    End Enum

    ''' <summary>The icon the shell shows for the file (32 or 16 pixels); Nothing when there is none.</summary>
    Public Shared Function GetFileFolderDefaultIcon(path As String, size As IconSize) As Icon
        Try
            If Not File.Exists(path) Then Return Nothing
            Dim px As Integer = If(size = IconSize.Large, 32, 16)
            Using associated As Icon = Icon.ExtractAssociatedIcon(path), source As Bitmap = associated.ToBitmap(), sized As New Bitmap(source, px, px)
                Return Icon.FromHandle(sized.GetHicon())
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>An empty icon of px × the DPI scale.</summary>
    Public Shared Function GetSystemNullIconByDPI(px As Integer) As Icon
        Using blank As Bitmap = BlankImage(px)
            Return Icon.FromHandle(blank.GetHicon())
        End Using
    End Function

    ''' <summary>The product image with this id at px × the DPI scale (blank placeholder art).</summary>
    Public Shared Function GetImageFromMyDLLByDPI(id As Image_ID, px As Integer) As Image
        Return BlankImage(px)
    End Function

    Private Shared Function BlankImage(px As Integer) As Bitmap
        Dim side As Integer = CInt(px * GetDPIScale())
        Return New Bitmap(side, side)
    End Function

End Class
