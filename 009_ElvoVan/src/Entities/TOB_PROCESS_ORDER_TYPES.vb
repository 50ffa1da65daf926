''' <summary>Table TOB_PROCESS_ORDER_TYPES of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TOB_PROCESS_ORDER_TYPES
End Class
