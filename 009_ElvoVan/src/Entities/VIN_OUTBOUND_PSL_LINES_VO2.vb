''' <summary>View VIN_OUTBOUND_PSL_LINES_VO2 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VIN_OUTBOUND_PSL_LINES_VO2
End Class
