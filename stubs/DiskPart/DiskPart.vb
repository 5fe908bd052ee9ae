' Stand-in for Windows' diskpart.exe (a host program that commands the machine's disks). It runs
' a script given as "/s <file>" and understands the commands the project writes: "select disk N"
' and "attributes disk set|clear readonly". It changes no real disk: each disk's read-only
' attribute is recorded in its own state file, diskpart/readonly-disks.txt under the user's local
' application data folder (~/.local/share under Mono), one disk number per line.
Imports System.IO

Module DiskPart

    Function Main(args As String()) As Integer
        Dim switchAt As Integer = Array.FindIndex(args, Function(a) a.Equals("/s", StringComparison.OrdinalIgnoreCase))
        If switchAt < 0 OrElse switchAt + 1 >= args.Length OrElse Not File.Exists(args(switchAt + 1)) Then
            Console.WriteLine("The script file could not be found.")
            Return 1
        End If

        Dim stateFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "diskpart", "readonly-disks.txt")
        Dim readOnlyDisks As New SortedSet(Of Integer)
        If File.Exists(stateFile) Then
            For Each line As String In File.ReadAllLines(stateFile)
                readOnlyDisks.Add(CInt(line))
            Next
        End If

        Dim selected As Integer = -1
        For Each command As String In File.ReadAllLines(args(switchAt + 1))
            Dim words As String() = command.Trim().ToLowerInvariant().Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            If words.Length = 3 AndAlso words(0) = "select" AndAlso words(1) = "disk" AndAlso Integer.TryParse(words(2), selected) Then
                Console.WriteLine("Disk " & selected & " is now the selected disk.")
            ElseIf words.Length = 4 AndAlso words(0) = "attributes" AndAlso words(1) = "disk" AndAlso words(3) = "readonly" AndAlso (words(2) = "set" OrElse words(2) = "clear") Then
                If selected < 0 Then
                    Console.WriteLine("There is no disk selected.")
                    Return 1
                End If
                If words(2) = "set" Then readOnlyDisks.Add(selected) Else readOnlyDisks.Remove(selected)
                Console.WriteLine(If(words(2) = "set", "Disk attributes set successfully.", "Disk attributes cleared successfully."))
            ElseIf words.Length > 0 Then
                Console.WriteLine("The command is not valid: " & command)
                Return 1
            End If
        Next

        Directory.CreateDirectory(Path.GetDirectoryName(stateFile))
        File.WriteAllLines(stateFile, readOnlyDisks.Select(Function(n) n.ToString()))
        Return 0
    End Function

End Module
