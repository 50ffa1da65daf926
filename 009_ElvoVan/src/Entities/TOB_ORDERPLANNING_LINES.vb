''' <summary>Table TOB_ORDERPLANNING_LINES of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TOB_ORDERPLANNING_LINES
    Public Property OPL_ID As Long
    Public Property OPL_ORDERPLANNING_ID As Nullable(Of Long)
    Public Property OPL_PROCESSORDER_ID As Nullable(Of Long)
End Class
