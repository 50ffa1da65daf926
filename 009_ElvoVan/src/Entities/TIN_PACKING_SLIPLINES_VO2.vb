''' <summary>Table TIN_PACKING_SLIPLINES_VO2 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TIN_PACKING_SLIPLINES_VO2
End Class
