''' <summary>Sizes for display.</summary>
Public Class FormatUnit

    ''' <summary>
    ''' The size as {number, unit} in steps of 1024, the number with up to two decimals:
    ''' 1536 gives {"1.5", "KB"}, 500107862016 gives {"465.76", "GB"}.
    ''' </summary>
    Public Shared Function FormatBytes(bytes As Long) As String()
        Dim units As String() = {"B", "KB", "MB", "GB", "TB", "PB", "EB"}
        Dim value As Double = bytes
        Dim unit As Integer = 0
        Do While Math.Abs(value) >= 1024 AndAlso unit < units.Length - 1
            value /= 1024
            unit += 1
        Loop
        Return {value.ToString("0.##"), units(unit)}
    End Function

End Class
