''' <summary>View TOB_PROCESSORDER_STATES_VL of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TOB_PROCESSORDER_STATES_VL
End Class
