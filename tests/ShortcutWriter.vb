Imports System.IO
Imports System.Text

''' <summary>
''' Writes .lnk files in the Shell Link binary format for the tests: the header, a LinkInfo with
''' the target as local base path (left out when the target is ""), then the arguments and icon
''' location as Unicode strings.
''' </summary>
Friend Module ShortcutWriter

    Friend Sub WriteShortcut(lnkPath As String, target As String, Optional arguments As String = "", Optional iconPath As String = "", Optional iconIndex As Integer = 0)
        ' HasArguments, HasIconLocation, IsUnicode, plus HasLinkInfo when there is a target.
        Dim flags As Integer = &H20 Or &H40 Or &H80 Or If(target <> "", &H2, 0)
        Using writer As New BinaryWriter(File.Create(lnkPath))
            writer.Write(&H4C)
            writer.Write(New Guid("00021401-0000-0000-C000-000000000046").ToByteArray())
            writer.Write(flags)
            writer.Write(New Byte(31) {})   ' file attributes, three times, file size
            writer.Write(iconIndex)
            writer.Write(1)                 ' SW_SHOWNORMAL
            writer.Write(New Byte(11) {})   ' hot key, reserved
            If target <> "" Then
                Dim basePath As Byte() = Encoding.Default.GetBytes(target & vbNullChar)
                ' Header of 0x1C bytes, VolumeID of 0x11 bytes (empty label), base path, empty suffix.
                writer.Write(&H1C + &H11 + basePath.Length + 1)
                writer.Write(&H1C)
                writer.Write(1)                 ' VolumeIDAndLocalBasePath
                writer.Write(&H1C)              ' VolumeID
                writer.Write(&H1C + &H11)       ' LocalBasePath
                writer.Write(0)                 ' CommonNetworkRelativeLink
                writer.Write(&H1C + &H11 + basePath.Length)
                writer.Write(&H11)
                writer.Write(3)                 ' DRIVE_FIXED
                writer.Write(0)
                writer.Write(&H10)
                writer.Write(CByte(0))
                writer.Write(basePath)
                writer.Write(CByte(0))
            End If
            For Each text As String In {arguments, iconPath}
                writer.Write(CShort(text.Length))
                writer.Write(Encoding.Unicode.GetBytes(text))
            Next
            writer.Write(0)                     ' terminal block
        End Using
    End Sub

End Module
