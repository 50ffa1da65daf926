''' <summary>
''' ContextReports: a row of TIN_KARDEX.
''' </summary>
Public Class TIN_KARDEX
    ''' <summary>
    ''' Property names are the table's columns. Code or reports bound by name depend on them.
    ''' </summary>
    Public Property KAR_ID As Long
    Public Property KAR_OWNER_ID As Long
    Public Property KAR_DEPOT_ID As Long
    Public Property KAR_DATE As Date
    Public Property KAR_REASON As String
    Public Property KAR_ORDER_TYPE As String
    ''' <summary>
    ''' The Long?, Date? and Decimal? properties may hold Nothing, so read them through HasValue
    ''' before using Value.
    ''' </summary>
    Public Property KAR_PACKING_SLIP_ID As Long?
    Public Property KAR_ORDER_ID As Long?
    Public Property KAR_ORDER As String
    Public Property KAR_ITEM_ID As Long
    Public Property KAR_UOM_ID As Long?
    Public Property KAR_LOT As String
    Public Property KAR_EXPIRY_DATE As Date?
    Public Property KAR_WEIGHT As Decimal?
    ''' <summary>
    ''' KAR_QTY and KAR_BALANCE are plain Decimal and read 0 when never set.
    ''' </summary>
    Public Property KAR_QTY As Decimal
    Public Property KAR_BALANCE As Decimal
    Public Property KAR_PRICETAX As Decimal?
    Public Property KAR_PRICETAX_BALANCE As Decimal?
    Public Property KAR_PROVIDER_UID As String
    Public Property KAR_PROVIDER_NAME As String
    Public Property KAR_CUSTOMER_CODE As String
    Public Property KAR_CUSTOMER_NAME As String
    Public Property KAR_STORE_CODE As String
    Public Property KAR_STORE_NAME As String
End Class
