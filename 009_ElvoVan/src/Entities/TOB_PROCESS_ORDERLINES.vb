''' <summary>Table TOB_PROCESS_ORDERLINES of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TOB_PROCESS_ORDERLINES
    Public Property POL_OUTBOUNDORDER_ID As Long
    Public Property POL_PROCESS_ID As Nullable(Of Long)
End Class
