''' <summary>
''' Runs the page named by the first argument (frmDevices, frmModernApps or frmModernSettings),
''' frmDevices when none is given.
''' </summary>
Module Program
    Sub Main(args As String())
        Application.EnableVisualStyles()
        Dim formName As String = If(args.Length > 0, args(0), NameOf(frmDevices))
        Application.Run(CType(Activator.CreateInstance(Type.GetType("WindowsUtilities." & formName, True)), Form))
    End Sub
End Module
