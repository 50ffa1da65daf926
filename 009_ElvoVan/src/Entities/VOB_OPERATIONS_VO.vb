''' <summary>View VOB_OPERATIONS_VO of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_OPERATIONS_VO
End Class
