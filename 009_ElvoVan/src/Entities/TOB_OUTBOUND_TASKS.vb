''' <summary>Table TOB_OUTBOUND_TASKS of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TOB_OUTBOUND_TASKS
End Class
