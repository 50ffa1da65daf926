''' <summary>View TMT_OUTBOUND_TYPES_VL of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TMT_OUTBOUND_TYPES_VL
    Public Property OBT_ID As Long
    Public Property OBT_DESCRIPTION As String
End Class
