''' <summary>View VMT_TASKS_VO2 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VMT_TASKS_VO2
End Class
