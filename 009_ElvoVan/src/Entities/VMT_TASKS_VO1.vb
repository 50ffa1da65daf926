''' <summary>View VMT_TASKS_VO1 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VMT_TASKS_VO1
    Public Property TSK_DEPOT_ID As Nullable(Of Long)
    Public Property TSK_ID As Nullable(Of Long)
    Public Property TSK_OWNER_ID As Nullable(Of Long)
End Class
