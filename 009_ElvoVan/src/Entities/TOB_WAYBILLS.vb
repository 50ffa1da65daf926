''' <summary>Table TOB_WAYBILLS of ContextOutbound: a courier waybill, its sender and addressee, and the
''' remission code the courier gave it (WAY_SERIAL).</summary>
Partial Public Class TOB_WAYBILLS
    Public Property WAY_ID As Long
    ''' <summary>
    ''' WAY_SERIAL is Nullable(Of Long) and stays Nothing until a value is stored, so a waybill row
    ''' can exist without it.
    ''' </summary>
    Public Property WAY_SERIAL As Nullable(Of Long)
    Public Property WAY_OWNER_ID As Long
    Public Property WAY_DEPOT_ID As Long
    Public Property WAY_TRAFFICCONTROL_ID As Nullable(Of Long)
    ''' <summary>
    ''' The customer, store and second-store links are all nullable, so a waybill can be saved with
    ''' none of them set.
    ''' </summary>
    Public Property WAY_CUSTOMER_ID As Nullable(Of Long)
    Public Property WAY_STORE_ID As Nullable(Of Long)
    Public Property WAY_STORE2_ID As Nullable(Of Long)
    Public Property WAY_PAYTYPE_ID As Nullable(Of Long)
    Public Property WAY_CONTENT_TYPE_ID As Nullable(Of Long)
    ''' <summary>
    ''' The SRC columns hold the sender and the DST columns the addressee. The DST2 group adds a
    ''' second city, address and phone, but it has no name, UID or division of its own.
    ''' </summary>
    Public Property WAY_SRC_NAME As String
    Public Property WAY_SRC_UID As String
    Public Property WAY_SRC_DIV As String
    Public Property WAY_SRC_CITY_ID As Nullable(Of Long)
    Public Property WAY_SRC_CITY_ADDRESS As String
    Public Property WAY_SRC_PHONE As String
    Public Property WAY_DST_NAME As String
    Public Property WAY_DST_UID As String
    Public Property WAY_DST_DIV As String
    Public Property WAY_DST_CITY_ID As Nullable(Of Long)
    Public Property WAY_DST_ADDRESS As String
    Public Property WAY_DST_PHONE As String
    Public Property WAY_DST2_CITY_ID As Nullable(Of Long)
    Public Property WAY_DST2_ADDRESS As String
    Public Property WAY_DST2_PHONE As String
    ''' <summary>
    ''' WAY_COST is a plain Decimal, so an unset cost reads as 0 and never as Nothing.
    ''' </summary>
    Public Property WAY_COST As Decimal
    Public Property WAY_REFERENCE As String
    Public Property WAY_CONTENT As String
    Public Property WAY_NOTES As String
    Public Property WAY_CREATED_BY As String
    Public Property WAY_CREATED_ON As Date
    Public Property WAY_MODIFIED_BY As String
    Public Property WAY_MODIFIED_ON As Date
    Public Property WAY_VERSION As Long
    Public Property WAY_DELETED As String
End Class
