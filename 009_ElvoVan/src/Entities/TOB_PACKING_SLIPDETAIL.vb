''' <summary>Table TOB_PACKING_SLIPDETAIL of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TOB_PACKING_SLIPDETAIL
End Class
