''' <summary>View TMT_CUSTOMERS_VL of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TMT_CUSTOMERS_VL
End Class
