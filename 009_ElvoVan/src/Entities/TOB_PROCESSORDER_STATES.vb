''' <summary>Table TOB_PROCESSORDER_STATES of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TOB_PROCESSORDER_STATES
End Class
