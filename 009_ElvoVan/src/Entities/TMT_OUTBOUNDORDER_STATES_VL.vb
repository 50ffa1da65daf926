''' <summary>View TMT_OUTBOUNDORDER_STATES_VL of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TMT_OUTBOUNDORDER_STATES_VL
    Public Property OOS_CODE As String
    Public Property OOS_DESCRIPTION As String
End Class
