''' <summary>Table TOB_PICKINGZONE_LINES of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TOB_PICKINGZONE_LINES
End Class
