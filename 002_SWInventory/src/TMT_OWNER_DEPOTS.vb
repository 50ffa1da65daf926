''' <summary>
''' An owner served in a depot.
''' </summary>
Public Class TMT_OWNER_DEPOTS
    Public Property ODP_ID As Long
    Public Property ODP_OWNER_ID As Long
    Public Property ODP_DEPOT_ID As Long
    Public Property ODP_STATE As String
    Public Property ODP_DELETED As String
    Public Overridable Property TMT_OWNERS As TMT_OWNERS
End Class
