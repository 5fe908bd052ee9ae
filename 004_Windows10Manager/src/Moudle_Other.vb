''' <summary>
''' Shared helpers of this program's forms; frmCompatibleManager imports it and uses none of its
''' members yet.
''' </summary>
Module Moudle_Other

End Module
