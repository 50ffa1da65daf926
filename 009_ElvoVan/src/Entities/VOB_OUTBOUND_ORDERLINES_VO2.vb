''' <summary>View VOB_OUTBOUND_ORDERLINES_VO2 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_OUTBOUND_ORDERLINES_VO2
    Public Property OOL_OUTORDER_ID As Long
    Public Property OOL_QTY As Nullable(Of Decimal)
    Public Property OOL_ID As Nullable(Of Long)
End Class
