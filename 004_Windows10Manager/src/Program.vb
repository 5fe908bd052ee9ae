''' <summary>
''' Runs the form named by the first argument (frmCustomSystem, frmCompatibleManager or
''' frmSecurityDriveProgram), frmCustomSystem when none is given.
''' </summary>
Module Program
    Sub Main(args As String())
        Application.EnableVisualStyles()
        Dim formName As String = If(args.Length > 0, args(0), NameOf(frmCustomSystem))
        Application.Run(CType(Activator.CreateInstance(Type.GetType("Windows10Manager." & formName, True)), Form))
    End Sub
End Module
