''' <summary>Table TOB_PROCESSORDER_STATES of ContextOutbound: the states (code and description).</summary>
Partial Public Class TOB_PROCESSORDER_STATES
    Public Property POS_CODE As String
    Public Property POS_DESCRIPTION As String
End Class
