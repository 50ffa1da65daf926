''' <summary>View VOB_OUT_PACKINGSLIP_FULL_VO1_VOD of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_OUT_PACKINGSLIP_FULL_VO1_VOD
End Class
