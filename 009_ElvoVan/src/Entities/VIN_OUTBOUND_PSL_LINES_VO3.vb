''' <summary>View VIN_OUTBOUND_PSL_LINES_VO3 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VIN_OUTBOUND_PSL_LINES_VO3
    Public Property PSL_PACKINGSLIP_ID As Nullable(Of Long)
    Public Property PSL_ID As Nullable(Of Long)
End Class
