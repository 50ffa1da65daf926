''' <summary>View VOB_OUTBOUND_TASKS_VO4 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_OUTBOUND_TASKS_VO4
End Class
