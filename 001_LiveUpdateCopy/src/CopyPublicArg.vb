''' <summary>
''' Public, writable module fields holding two executable file names and a temporary folder path.
''' </summary>
Module CopyPublicArg

    Public ExeFileName As String = "Windows10Manager.exe"
    ''' <summary>
    ''' GetTempPath ends with a directory separator, so plain concatenation names a liveupdate
    ''' subfolder.
    ''' </summary>
    Public tempFileDir As String = IO.Path.GetTempPath() & "liveupdate"
    Public FileName As String = "LiveUpdate.exe"

End Module
