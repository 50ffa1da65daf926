''' <summary>Table TMT_OUTBOUNDORDER_STATES of ContextOutbound: the states (code and description).</summary>
Partial Public Class TMT_OUTBOUNDORDER_STATES
    Public Property OOS_CODE As String
    Public Property OOS_DESCRIPTION As String
End Class
