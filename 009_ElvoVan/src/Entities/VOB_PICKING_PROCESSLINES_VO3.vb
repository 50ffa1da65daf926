''' <summary>View VOB_PICKING_PROCESSLINES_VO3 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_PICKING_PROCESSLINES_VO3
    Public Property PCL_ID As Nullable(Of Long)
    Public Property LPN_CODE As String
End Class
