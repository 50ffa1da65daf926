''' <summary>Table TOB_PACKING_TASKS of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TOB_PACKING_TASKS
End Class
