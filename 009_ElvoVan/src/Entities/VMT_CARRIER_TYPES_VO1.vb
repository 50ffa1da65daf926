''' <summary>View VMT_CARRIER_TYPES_VO1 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VMT_CARRIER_TYPES_VO1
    Public Property CRT_ID As Long
    Public Property CRT_OWNER_ID As Nullable(Of Long)
    Public Property CRT_NAME As String
End Class
