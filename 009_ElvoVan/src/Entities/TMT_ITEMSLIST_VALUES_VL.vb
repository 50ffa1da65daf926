''' <summary>View TMT_ITEMSLIST_VALUES_VL of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TMT_ITEMSLIST_VALUES_VL
End Class
