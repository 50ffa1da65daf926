''' <summary>Table TOB_ORDERS_PLANNING of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TOB_ORDERS_PLANNING
    Public Property OPN_ID As Long
    Public Property OPN_DEPOT_ID As Long
    Public Property OPN_DESCRIPTION As String
    Public Property OPN_NAME As String
    Public Property OPN_ORDERPLANNING_TYPE_ID As Nullable(Of Long)
    Public Property OPN_OWNER_ID As Nullable(Of Long)
End Class
