''' <summary>View VOB_OUTBOUND_ORDERLINES_VO1 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_OUTBOUND_ORDERLINES_VO1
    Public Property OOL_ID As Long
    ''' <summary>
    ''' OOL_OUTORDER_ID is nullable here but a plain Long in VOB_OUTBOUND_ORDERLINES_VO2, so
    ''' grouping lines by order must handle Nothing only in this view.
    ''' </summary>
    Public Property OOL_OUTORDER_ID As Nullable(Of Long)
    Public Property OOL_ITEM_ID As Nullable(Of Long)
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    Public Property UOM_DESCRIPTION As String
    Public Property OOL_UOM_ID As Nullable(Of Long)
    Public Property OOL_PACKAGING As Nullable(Of Decimal)
    ''' <summary>
    ''' The quantity columns from OOL_QTY to OOL_QTY_DELIVERY_CS are all Nullable(Of Decimal), so
    ''' sums must handle Nothing. For example, with If(x.OOL_QTY, 0D), two lines holding 5 and
    ''' Nothing add up to 5.
    ''' </summary>
    Public Property OOL_QTY As Nullable(Of Decimal)
    Public Property OOL_QTY_CS As Nullable(Of Decimal)
    Public Property OOL_QTY_BOOKED As Nullable(Of Decimal)
    Public Property OOL_QTY_ALLOCATED As Nullable(Of Decimal)
    Public Property OOL_QTY_PICKED As Nullable(Of Decimal)
    Public Property OOL_QTY_PACKED As Nullable(Of Decimal)
    Public Property OOL_QTY_DELIVERY As Nullable(Of Decimal)
    Public Property OOL_QTY_DELIVERY_CS As Nullable(Of Decimal)
    Public Property OOL_PRICE As Nullable(Of Decimal)
    Public Property OOL_TAXES As Nullable(Of Decimal)
    Public Property OOL_PRICETAX As Nullable(Of Decimal)
    Public Property OOL_LOT As String
    ''' <summary>
    ''' OOL_CREATED_DATE, OOL_EXPIRY_DATE and OOL_CREATED_ON are Strings, not Dates, so comparing
    ''' them by date needs parsing, unlike the Date? expiry in the VIN_LPNITEMS views.
    ''' </summary>
    Public Property OOL_CREATED_DATE As String
    Public Property OOL_EXPIRY_DATE As String
    Public Property OOL_SERIAL As String
    ''' <summary>
    ''' OOL_QA_STATE_ID is Long? while VMT_QUALITY_STATES_VO1.QST_ID is Decimal, so a lookup between
    ''' them must convert and skip Nothing.
    ''' </summary>
    Public Property OOL_QA_STATE_ID As Nullable(Of Long)
    Public Property OOL_VALUE As Nullable(Of Decimal)
    Public Property OOL_REFERENCE As String
    Public Property OOL_ENABLED As String
    Public Property OOL_ROOT_ID As Nullable(Of Long)
    Public Property OOL_CREATED_BY As String
    Public Property OOL_CREATED_ON As String
    Public Property OOL_REFERENCE2 As String
    Public Property OOL_NOTES As String
    Public Property OOL_REFERENCE3 As String
End Class
