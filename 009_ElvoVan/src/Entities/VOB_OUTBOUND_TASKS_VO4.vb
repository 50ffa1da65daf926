''' <summary>View VOB_OUTBOUND_TASKS_VO4 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_OUTBOUND_TASKS_VO4
    Public Property TOB_ID As Nullable(Of Long)
    Public Property LPN_CODE As String
End Class
