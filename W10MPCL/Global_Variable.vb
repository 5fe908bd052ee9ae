''' <summary>Values shared by the forms.</summary>
Public Module Global_Variable

    ''' <summary>The help "?" image beside a help tip (blank placeholder art).</summary>
    Public questionIcon As Image = New Bitmap(16, 16)

    ''' <summary>The scope suffixes of the current-user and all-users columns.</summary>
    Public CU As String = "Current User"
    Public AU As String = "All Users"

End Module
