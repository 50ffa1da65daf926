''' <summary>
''' Flat record of owner-platform link keys plus the owner's name, UID and state, with no logic.
''' </summary>
Public Class TMT_OWNER_PLATFORMS_V01
    Public Property OPL_PLATFORM_ID As Long
    Public Property OPL_ID As Long
    Public Property OPL_OWNER_ID As Long
    Public Property OWN_NAME As String
    Public Property OWN_UID As String
    Public Property OWN_STATE As String
End Class
