''' <summary>View VOB_PACKING_ORDERLINES_VO1 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_PACKING_ORDERLINES_VO1
End Class
