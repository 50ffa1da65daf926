''' <summary>View VOB_PICKING_PROCESSLINES_VO1 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_PICKING_PROCESSLINES_VO1
    Public Property PCL_PROCESS_ID As Nullable(Of Long)
    Public Property PCL_ID As Nullable(Of Long)
End Class
