''' <summary>View VOB_PICKING_TASKLINES_VO6 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_PICKING_TASKLINES_VO6
    Public Property TPK_ID As Nullable(Of Long)
    Public Property MAI_SKU As String
End Class
