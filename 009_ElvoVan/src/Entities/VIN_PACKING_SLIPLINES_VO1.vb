''' <summary>View VIN_PACKING_SLIPLINES_VO1 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VIN_PACKING_SLIPLINES_VO1
    Public Property PSL_PACKINGSLIP_ID As Nullable(Of Long)
    Public Property PSL_ID As Nullable(Of Long)
End Class
