''' <summary>View VOB_PICKING_TASKLINES_VO6 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_PICKING_TASKLINES_VO6
End Class
