''' <summary>
''' An owner served in a depot (TMT_OWNER_DEPOTS), with the owner's row.
''' </summary>
Public Class TMT_OWNER_DEPOTS
    Public Property ODP_ID As Long
    Public Property ODP_OWNER_ID As Long
    Public Property ODP_DEPOT_ID As Long
    Public Property ODP_DELETED As String
    Public Overridable Property TMT_OWNERS As FensaLia.TMT_OWNERS
End Class
