''' <summary>Table TOB_OUTBOUND_ORDERLINES of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TOB_OUTBOUND_ORDERLINES
    ''' <summary>
    ''' OOL_ID is the only value-type column that is not Nullable; every other column is either a
    ''' String or a Nullable value.
    ''' </summary>
    Public Property OOL_ID As Long
    Public Property OOL_ENABLED As String
    Public Property OOL_ITEM_ID As Nullable(Of Long)
    Public Property OOL_OUTORDER_ID As Nullable(Of Long)
    Public Property OOL_PACKAGING As String
    Public Property OOL_PRICE As Nullable(Of Decimal)
    Public Property OOL_PRICETAX As Nullable(Of Decimal)
    ''' <summary>
    ''' Because these are Nullable(Of Decimal), OOL_QTY - OOL_QTY_PICKED gives 6 for 10 and 4, but
    ''' Nothing when OOL_QTY_PICKED is Nothing. Code that wants 10 in that case must use
    ''' GetValueOrDefault or If(x, 0).
    ''' </summary>
    Public Property OOL_QTY As Nullable(Of Decimal)
    Public Property OOL_QTY_BOOKED As Nullable(Of Decimal)
    Public Property OOL_QTY_CS As Nullable(Of Decimal)
    Public Property OOL_QTY_DELIVERY As Nullable(Of Decimal)
    Public Property OOL_QTY_PACKED As Nullable(Of Decimal)
    Public Property OOL_QTY_PICKED As Nullable(Of Decimal)
    Public Property OOL_REFERENCE As String
    Public Property OOL_STATE As String
    Public Property OOL_TAXES As Nullable(Of Decimal)
    Public Property OOL_UOM_ID As Nullable(Of Long)
    Public Property OOL_VALUE As Nullable(Of Decimal)
    Public Property OOL_CREATED_BY As String
    Public Property OOL_CREATED_ON As Nullable(Of Date)
    Public Property OOL_MODIFIED_BY As String
    Public Property OOL_MODIFIED_ON As Nullable(Of Date)
    Public Property OOL_VERSION As Nullable(Of Long)
    Public Property OOL_DELETED As String
End Class
