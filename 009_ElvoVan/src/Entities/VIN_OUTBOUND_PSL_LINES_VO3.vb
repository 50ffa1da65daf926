''' <summary>View VIN_OUTBOUND_PSL_LINES_VO3 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VIN_OUTBOUND_PSL_LINES_VO3
    Public Property PSL_PACKINGSLIP_ID As Nullable(Of Long)
    Public Property PSL_ID As Nullable(Of Long)
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    Public Property PSL_QTY As Nullable(Of Decimal)
End Class
