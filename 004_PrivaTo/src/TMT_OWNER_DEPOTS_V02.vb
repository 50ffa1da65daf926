''' <summary>
''' Flat record of owner-depot link keys plus the depot's name, code and state, with no logic.
''' </summary>
Public Class TMT_OWNER_DEPOTS_V02
    Public Property ODP_DEPOT_ID As Long
    Public Property DPT_NAME As String
    Public Property ODP_ID As Long
    Public Property ODP_OWNER_ID As Long
    Public Property DPT_CODE As String
    Public Property DPT_STATE As String
End Class
