''' <summary>Table TMT_TRUCKERS of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TMT_TRUCKERS
End Class
