''' <summary>
''' Shared helpers of this program's forms; frmCompatibleManager imports it and uses none of its
''' members.
''' </summary>
Module Moudle_Other

End Module
