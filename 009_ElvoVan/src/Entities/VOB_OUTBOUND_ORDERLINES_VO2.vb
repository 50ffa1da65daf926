''' <summary>View VOB_OUTBOUND_ORDERLINES_VO2 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_OUTBOUND_ORDERLINES_VO2
    Public Property OOL_OUTORDER_ID As Long
    Public Property OOL_QTY As Nullable(Of Decimal)
    Public Property OOL_ID As Nullable(Of Long)
    Public Property OOL_ITEM_ID As Nullable(Of Long)
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    Public Property UOM_DESCRIPTION As String
    Public Property TBK_QTY As Nullable(Of Decimal)
    Public Property IBOUND_QTY As Nullable(Of Decimal)
End Class
