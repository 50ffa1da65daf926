''' <summary>Table TOB_OUTBOUND_ORDERS of ContextOutbound: the outbound (sales) orders of an owner and depot,
''' with customer, delivery stores, dates, state and priority.</summary>
Partial Public Class TOB_OUTBOUND_ORDERS
    ''' <summary>
    ''' OBO_ID is a plain Long, so a new instance reads 0 until it is set, while every Nullable(Of
    ''' ...) column below starts as Nothing.
    ''' </summary>
    Public Property OBO_ID As Long
    Public Property OBO_OWNER_ID As Long
    Public Property OBO_DEPOT_ID As Long
    Public Property OBO_ORDER As String
    Public Property OBO_ORDER2 As String
    Public Property OBO_PURCHASE_ORDER As String
    Public Property OBO_INVOICE As String
    Public Property OBO_ORDER_DATE As Nullable(Of Date)
    Public Property OBO_CUSTOMER_ID As Long
    ''' <summary>
    ''' A new order has OBO_STORE_ID = Nothing but OBO_CUSTOMER_ID = 0. Code must test HasValue
    ''' here, and it cannot tell an unset customer from a customer whose id is 0.
    ''' </summary>
    Public Property OBO_STORE_ID As Nullable(Of Long)
    Public Property OBO_STORE_CITY_ID As Nullable(Of Long)
    Public Property OBO_STORE_ADDRESS As String
    Public Property OBO_STORE_PHONE As String
    ''' <summary>
    ''' The STORE2 columns repeat the store id, city, address and phone for a second store. Each one
    ''' is nullable or a String, so it may be empty whatever the first group holds.
    ''' </summary>
    Public Property OBO_STORE2_ID As Nullable(Of Long)
    Public Property OBO_STORE2_CITY_ID As Nullable(Of Long)
    Public Property OBO_STORE2_ADDRESS As String
    Public Property OBO_STORE2_PHONE As String
    Public Property OBO_OUTBOUNDTYPE_ID As Long
    Public Property OBO_SERVICE_DATE As Nullable(Of Date)
    Public Property OBO_SERVICE_DATE_MIN As Nullable(Of Date)
    Public Property OBO_SERVICE_DATE_MAX As Nullable(Of Date)
    Public Property OBO_NOTE As String
    Public Property OBO_STATE As String
    Public Property OBO_PRIORITY As Integer
    Public Property OBO_ROOT_ID As Nullable(Of Long)
    Public Property OBO_INTERFACE As String
    Public Property OBO_INTERFACE_DATE As Nullable(Of Date)
    ''' <summary>
    ''' This is Nullable(Of Decimal) while VMT_CARRIER_TYPES_VO1.CRT_ID is Long, so matching the two
    ''' needs one side converted.
    ''' </summary>
    Public Property OBO_CARRIER_TYPE_ID As Nullable(Of Decimal)
    Public Property OBO_TRACKING_NUMBER As String
    Public Property OBO_VOLUME_VALUE As Nullable(Of Decimal)
    Public Property OBO_VOLUME_UOM_ID As Nullable(Of Long)
    Public Property OBO_WEIGHT_VALUE As Nullable(Of Decimal)
    Public Property OBO_WEIGHT_UOM_ID As Nullable(Of Long)
    Public Property OBO_PICKCOMPLETE_DATE As Nullable(Of Date)
    Public Property OBO_STORE_NEIGHBORHOOD As String
    Public Property OBO_CREATED_BY As String
    ''' <summary>
    ''' OBO_CREATED_ON and OBO_MODIFIED_ON are plain Date, so they read Date.MinValue rather than
    ''' Nothing until they are assigned.
    ''' </summary>
    Public Property OBO_CREATED_ON As Date
    Public Property OBO_MODIFIED_BY As String
    Public Property OBO_MODIFIED_ON As Date
    Public Property OBO_VERSION As Long
    Public Property OBO_DELETED As String
End Class
