''' <summary>View VOB_OUTBOUND_ORDERLINES_VO6 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_OUTBOUND_ORDERLINES_VO6
    Public Property OBO_DEPOT_ID As Nullable(Of Long)
    Public Property OBO_OWNER_ID As Nullable(Of Long)
    Public Property TOB_ID As Nullable(Of Long)
    Public Property LPN_CODE As String
End Class
