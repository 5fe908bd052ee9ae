Namespace Moudle_Function

    ''' <summary>
    ''' The personal settings behind frmCustomSystem, which declares a field of this type and uses
    ''' no member of it.
    ''' </summary>
    Public Class MyClsPersonalSet

    End Class

End Namespace
