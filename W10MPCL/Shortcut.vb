Imports System.IO
Imports System.Text

''' <summary>Shortcut (.lnk) files.</summary>
Public Class Shortcut

    ''' <summary>
    ''' A shortcut read from the .lnk file itself (the Shell Link binary format): its target
    ''' (Path, "" when the link points at no file, e.g. a Control Panel item), Arguments, IconPath
    ''' and IconIndex.
    ''' </summary>
    Public Class ShellShortcut

        ' LinkFlags of the header.
        Private Const HasLinkTargetIDList As Integer = &H1
        Private Const HasLinkInfo As Integer = &H2
        Private Const HasName As Integer = &H4
        Private Const HasRelativePath As Integer = &H8
        Private Const HasWorkingDir As Integer = &H10
        Private Const HasArguments As Integer = &H20
        Private Const HasIconLocation As Integer = &H40
        Private Const IsUnicode As Integer = &H80
        Private Const ForceNoLinkInfo As Integer = &H100
        Private Const HasExpString As Integer = &H200
        ' Signature of the extra data block that holds the target with environment variables.
        Private Const EnvironmentVariableDataBlock As Integer = &HA0000001

        Public ReadOnly Property Path As String = ""
        Public ReadOnly Property Arguments As String = ""
        Public ReadOnly Property IconPath As String = ""
        Public ReadOnly Property IconIndex As Integer

        Public Sub New(lnkPath As String)
            Dim data As Byte() = File.ReadAllBytes(lnkPath)
            If data.Length < 76 OrElse BitConverter.ToInt32(data, 0) <> &H4C Then Throw New InvalidDataException("Not a shortcut file: " & lnkPath)
            Dim flags As Integer = BitConverter.ToInt32(data, 20)
            IconIndex = BitConverter.ToInt32(data, 56)
            Dim pos As Integer = 76

            If (flags And HasLinkTargetIDList) <> 0 Then pos += 2 + BitConverter.ToUInt16(data, pos)

            If (flags And HasLinkInfo) <> 0 Then
                If (flags And ForceNoLinkInfo) = 0 Then Path = ReadLinkInfoPath(data, pos)
                pos += BitConverter.ToInt32(data, pos)
            End If

            ' The string data, in this order, each present only with its flag.
            Dim unicode As Boolean = (flags And IsUnicode) <> 0
            For Each flag As Integer In {HasName, HasRelativePath, HasWorkingDir, HasArguments, HasIconLocation}
                If (flags And flag) = 0 Then Continue For
                Dim count As Integer = BitConverter.ToUInt16(data, pos)
                pos += 2
                Dim value As String
                If unicode Then
                    value = Encoding.Unicode.GetString(data, pos, count * 2)
                    pos += count * 2
                Else
                    value = Encoding.Default.GetString(data, pos, count)
                    pos += count
                End If
                If flag = HasArguments Then Arguments = value
                If flag = HasIconLocation Then IconPath = value
            Next

            ' Without a local path the target may be given with environment variables.
            If Path = "" AndAlso (flags And HasExpString) <> 0 Then
                Do While pos + 8 <= data.Length
                    Dim size As Integer = BitConverter.ToInt32(data, pos)
                    If size < 8 Then Exit Do
                    If BitConverter.ToInt32(data, pos + 4) = EnvironmentVariableDataBlock Then
                        ' TargetAnsi (260 bytes), then TargetUnicode (520 bytes).
                        Path = Environment.ExpandEnvironmentVariables(ReadZeroTerminated(data, pos + 8 + 260, Encoding.Unicode))
                        Exit Do
                    End If
                    pos += size
                Loop
            End If
        End Sub

        ''' <summary>The local target path of a LinkInfo structure: base path plus suffix; "" when it has none.</summary>
        Private Shared Function ReadLinkInfoPath(data As Byte(), start As Integer) As String
            Dim headerSize As Integer = BitConverter.ToInt32(data, start + 4)
            Dim infoFlags As Integer = BitConverter.ToInt32(data, start + 8)
            ' VolumeIDAndLocalBasePath
            If (infoFlags And &H1) = 0 Then Return ""
            If headerSize >= &H24 Then
                Return ReadZeroTerminated(data, start + BitConverter.ToInt32(data, start + 28), Encoding.Unicode) &
                       ReadZeroTerminated(data, start + BitConverter.ToInt32(data, start + 32), Encoding.Unicode)
            End If
            Return ReadZeroTerminated(data, start + BitConverter.ToInt32(data, start + 16), Encoding.Default) &
                   ReadZeroTerminated(data, start + BitConverter.ToInt32(data, start + 24), Encoding.Default)
        End Function

        Private Shared Function ReadZeroTerminated(data As Byte(), start As Integer, encoding As Encoding) As String
            Dim width As Integer = If(encoding Is Encoding.Unicode, 2, 1)
            Dim [end] As Integer = start
            Do While [end] + width <= data.Length
                If data([end]) = 0 AndAlso (width = 1 OrElse data([end] + 1) = 0) Then Exit Do
                [end] += width
            Loop
            Return encoding.GetString(data, start, [end] - start)
        End Function

    End Class

    ''' <summary>The shortcut's name as the shell shows it: its file name without .lnk (with it when withExtension).</summary>
    Public Shared Function GetShortcutDisplayName(lnkPath As String, withExtension As Boolean) As String
        If withExtension Then Return IO.Path.GetFileName(lnkPath)
        Return IO.Path.GetFileNameWithoutExtension(lnkPath)
    End Function

End Class
