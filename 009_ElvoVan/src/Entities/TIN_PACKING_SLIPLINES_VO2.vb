''' <summary>Table TIN_PACKING_SLIPLINES_VO2 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TIN_PACKING_SLIPLINES_VO2
    Public Property PSL_ID As Long
    ''' <summary>
    ''' PSL_PACKINGSLIP_ID is nullable here while TPS_ORDER_ID is a plain Long, so a line can read
    ''' Nothing for its slip yet still read 0 or a value for the order.
    ''' </summary>
    Public Property PSL_PACKINGSLIP_ID As Nullable(Of Long)
    Public Property TPS_ORDER_ID As Long
    Public Property PSL_ITEM_ID As Long
    Public Property PSL_ITEM_SKU As String
    Public Property PSL_ITEM_SKU2 As String
    Public Property PSL_ITEM_DESCRIPTION As String
    Public Property PSL_LOT As String
    Public Property PSL_EXPIRY_DATE As Nullable(Of Date)
    Public Property PSL_SERIAL As String
    Public Property PSL_PRICETAX As Nullable(Of Decimal)
    Public Property PSL_UOM_PR_NAME As String
    ''' <summary>
    ''' PSL_QTY_PR is a plain Decimal but PSL_QTY_SC is nullable, so adding the two gives Nothing
    ''' whenever PSL_QTY_SC is Nothing.
    ''' </summary>
    Public Property PSL_QTY_PR As Decimal
    Public Property PSL_QTY_SC As Nullable(Of Decimal)
    Public Property PSL_QST_ID As Nullable(Of Long)
    Public Property PSL_QST_CODE As String
    Public Property PSL_QST_NAME As String
    Public Property ITT_CODE As String
    Public Property ITT_DESCRIPTION As String
    ''' <summary>
    ''' Every OOL_ column below is nullable, OOL_ID included, although
    ''' TOB_OUTBOUND_ORDERLINES.OOL_ID is a plain Long. Code that uses it as a key should test
    ''' HasValue first, because comparing Nothing with a Long yields Nothing, which an If treats as
    ''' False.
    ''' </summary>
    Public Property OOL_ID As Nullable(Of Long)
    Public Property OOL_OUTORDER_ID As Nullable(Of Long)
    Public Property OOL_ITEM_ID As Nullable(Of Long)
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    Public Property UOM_DESCRIPTION As String
    Public Property OOL_UOM_ID As Nullable(Of Long)
    Public Property OOL_PACKAGING As String
    Public Property OOL_QTY As Nullable(Of Decimal)
    Public Property OOL_QTY_CS As Nullable(Of Decimal)
    Public Property OOL_QTY_BOOKED As Nullable(Of Decimal)
    Public Property OOL_QTY_PICKED As Nullable(Of Decimal)
    Public Property OOL_QTY_PACKED As Nullable(Of Decimal)
    Public Property OOL_QTY_DELIVERY As Nullable(Of Decimal)
    Public Property OOL_PRICE As Nullable(Of Decimal)
    Public Property OOL_TAXES As Nullable(Of Decimal)
    Public Property OOL_PRICETAX As Nullable(Of Decimal)
    Public Property OOL_VALUE As Nullable(Of Decimal)
    Public Property OOL_REFERENCE As String
    Public Property OOL_ENABLED As String
    Public Property OOL_CREATED_BY As String
    Public Property OOL_CREATED_ON As Nullable(Of Date)
End Class
