''' <summary>Table TMT_OUTBOUNDORDER_STATES of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TMT_OUTBOUNDORDER_STATES
End Class
