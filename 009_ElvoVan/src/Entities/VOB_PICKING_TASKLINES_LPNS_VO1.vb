''' <summary>View VOB_PICKING_TASKLINES_LPNS_VO1 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_PICKING_TASKLINES_LPNS_VO1
    Public Property TPK_ID As Nullable(Of Long)
    Public Property LPN_CODE As String
End Class
