''' <summary>View TMT_TRUCKERS_VL of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TMT_TRUCKERS_VL
End Class
