''' <summary>
''' Flat record of owner-depot link keys plus the owner's name, UID and state, with no logic.
''' </summary>
Public Class TMT_OWNER_DEPOTS_V01
    Public Property ODP_ID As Long
    Public Property ODP_OWNER_ID As Long
    Public Property ODP_DEPOT_ID As Long
    Public Property OWN_NAME As String
    Public Property OWN_UID As String
    Public Property OWN_STATE As String
End Class
