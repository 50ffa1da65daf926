''' <summary>
''' Holds one outbound order record as a flat set of auto-properties with no logic of its own,
''' together with a nested list of VOB_OUTBOUND_ORDERLINES_VO1 line objects. Values are only stored
''' and read, so the code that fills or reads an instance sets every rule about them. Properties
''' typed Nullable(Of …) can hold Nothing to mark a missing value. Properties of plain Long,
''' Integer, Decimal or Date type start at 0 or Date.MinValue if never assigned, so those defaults
''' cannot be told apart from real values. The string properties and VOB_OUTBOUND_ORDERLINES_LIST
''' start as Nothing, so a caller must create the list before adding lines to it.
''' </summary>
Public Class VOB_OUTBOUND_ORDERS_VO1
    Public Property OBO_ID As Long
    Public Property OBO_OWNER_ID As Long
    Public Property OBO_DEPOT_ID As Long
    Public Property OBO_ORDER As String
    Public Property OBO_ORDER2 As String
    Public Property OBO_PURCHASE_ORDER As String
    Public Property OBO_INVOICE As String
    Public Property OBO_ORDER_DATE As Date
    Public Property OBO_CUSTOMER_ID As Long
    Public Property CST_UID As String
    Public Property CST_NAME As String
    Public Property CST_PHONE1 As String
    Public Property OBO_STORE_ID As Long
    Public Property STR_CODE As String
    Public Property STR_NAME As String
    Public Property CIT_NAME As String
    Public Property STR_CITY_ID As Long
    Public Property STR_ADDRESS As String
    Public Property OBO_STORE_PHONE As String
    Public Property OBO_STORE2_ID As Nullable(Of Long)
    Public Property STR2_NAME As String
    Public Property CIT2_NAME As String
    Public Property STR2_CITY_ID As Nullable(Of Long)
    Public Property STR2_ADDRESS As String
    Public Property OBO_STORE2_PHONE As String
    Public Property OBO_OUTBOUNDTYPE_ID As Long
    Public Property OBT_DESCRIPTION As String
    Public Property OBO_SERVICE_DATE As Nullable(Of Date)
    Public Property OBO_SERVICE_DATE_MIN As Nullable(Of Date)
    Public Property OBO_SERVICE_DATE_MAX As Nullable(Of Date)
    Public Property OBO_NOTE As String
    Public Property OBO_STATE As String
    Public Property OBO_PRIORITY As Integer
    Public Property OBO_ROOT_ID As Nullable(Of Long)
    Public Property OBO_INTERFACE As String
    Public Property OBO_INTERFACE_DATE As Nullable(Of Date)
    Public Property OOS_DESCRIPTION As String
    Public Property OBO_CARRIER_TYPE_ID As Nullable(Of Decimal)
    Public Property OBO_TRACKING_NUMBER As String
    Public Property CRT_NAME As String
    Public Property OBO_QTY As Decimal
    Public Property OBO_QTY_CS As Nullable(Of Decimal)
    Public Property OBO_QTY_DELIVERY As Decimal
    Public Property OBO_QTY_DELIVERY_CS As Nullable(Of Decimal)
    Public Property OBO_LINES As Long
    Public Property OBO_CREATED_BY As String
    Public Property OBO_CREATED_ON As Date
    Public Property OBO_MODIFIED_BY As String
    Public Property OBO_MODIFIED_ON As Date
    Public Property OBO_VERSION As Long
    Public Property OBO_VOLUME_VALUE As Nullable(Of Decimal)
    Public Property OBO_VOLUME_UOM_ID As Nullable(Of Long)
    Public Property OBO_VOLUMEN_DESCRIPTION As String
    Public Property OBO_WEIGHT_VALUE As Nullable(Of Decimal)
    Public Property OBO_WEIGHT_UOM_ID As Nullable(Of Long)
    Public Property OBO_WEIGHT_DESCRIPTION As String
    Public Property OBO_PICKCOMPLETE_DATE As Nullable(Of Date)
    Public Property OBO_STORE_NEIGHBORHOOD As String
    Public Property VOB_OUTBOUND_ORDERLINES_LIST As List(Of VOB_OUTBOUND_ORDERLINES_VO1)
End Class
