''' <summary>Table TOB_PROCESS_ORDERLINES of ContextOutbound: the outbound orders a picking process holds.</summary>
Partial Public Class TOB_PROCESS_ORDERLINES
    Public Property POL_ID As Long
    Public Property POL_PROCESS_ID As Long
    Public Property POL_OUTBOUNDORDER_ID As Long
    Public Property POL_CREATED_BY As String
    Public Property POL_CREATED_ON As Date
End Class
