''' <summary>View VMT_CARRIER_TYPES_VO1 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VMT_CARRIER_TYPES_VO1
End Class
