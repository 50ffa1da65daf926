''' <summary>Table TOB_OUTBOUND_TASKS of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TOB_OUTBOUND_TASKS
    Public Property TOB_TASK_ID As Nullable(Of Long)
End Class
