''' <summary>Table TIN_PACKING_SLIPLINES of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TIN_PACKING_SLIPLINES
End Class
