''' <summary>Table TOB_PICKING_TASKS of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TOB_PICKING_TASKS
End Class
