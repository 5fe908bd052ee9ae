Imports Microsoft.Win32

''' <summary>Writes REG_SZ values.</summary>
Public Class MyClsREG_SZ

    ''' <summary>Writes data as a REG_SZ value, creating the key when it is missing.</summary>
    Public Shared Sub SetRegValue(root As RegistryKey, subKey As String, valueName As String, data As String)
        Using key As RegistryKey = root.CreateSubKey(subKey)
            key.SetValue(valueName, data, RegistryValueKind.String)
        End Using
    End Sub

End Class

''' <summary>Deletes registry values.</summary>
Public Class MyClsREG_DeleteValue

    ''' <summary>Deletes the value; a missing key or value is left as it is.</summary>
    Public Shared Sub DeleteRegValue(root As RegistryKey, subKey As String, valueName As String)
        Using key As RegistryKey = root.OpenSubKey(subKey, True)
            If key IsNot Nothing Then key.DeleteValue(valueName, False)
        End Using
    End Sub

End Class
