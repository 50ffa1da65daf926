''' <summary>View VOB_OUTBOUND_ORDERLINES_VO6 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_OUTBOUND_ORDERLINES_VO6
End Class
