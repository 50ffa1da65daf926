''' <summary>View VIN_PACKING_SLIPLINES_VO1 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VIN_PACKING_SLIPLINES_VO1
End Class
