''' <summary>Table TMT_TRAFFIC_CONTROL of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TMT_TRAFFIC_CONTROL
End Class
