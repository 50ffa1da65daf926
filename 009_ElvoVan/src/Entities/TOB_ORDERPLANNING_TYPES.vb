''' <summary>Table TOB_ORDERPLANNING_TYPES of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TOB_ORDERPLANNING_TYPES
    Public Property OPT_ID As Long
    Public Property OPT_DELETED As String
    Public Property OPT_NAME As String
End Class
