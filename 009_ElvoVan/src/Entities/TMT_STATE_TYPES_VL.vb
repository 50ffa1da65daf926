''' <summary>View TMT_STATE_TYPES_VL of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TMT_STATE_TYPES_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
