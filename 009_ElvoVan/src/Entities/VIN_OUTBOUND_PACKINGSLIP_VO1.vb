''' <summary>View VIN_OUTBOUND_PACKINGSLIP_VO1 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VIN_OUTBOUND_PACKINGSLIP_VO1
End Class
