''' <summary>Table TOB_PICKING_TASKLINES of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TOB_PICKING_TASKLINES
End Class
