''' <summary>Table TOB_PROCESS_LPNS of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TOB_PROCESS_LPNS
End Class
