''' <summary>
''' Holds one outbound order row together with its customer, store, city, type, state, product and
''' carrier names as plain auto-properties with no logic, so every value is simply whatever the
''' caller assigns.
''' </summary>
Public Class VOB_OUT_PRO_ORDERLINES_VO1
    Public Property OBO_ID As Long
    Public Property OBO_OWNER_ID As Long
    Public Property OBO_DEPOT_ID As Long
    Public Property OBO_ORDER As String
    Public Property OBO_ORDER2 As String
    Public Property OBO_PURCHASE_ORDER As String
    Public Property OBO_ORDER_DATE As Date
    Public Property OBO_CUSTOMER_ID As Long
    Public Property CST_NAME As String
    Public Property OBO_STORE_ID As Long
    Public Property STR_NAME As String
    ''' <summary>
    ''' Nullable so that a missing city reads as Nothing rather than 0.
    ''' </summary>
    Public Property STR_CITY_ID As Nullable(Of Long)
    Public Property CIT_NAME As String
    Public Property STR_ADDRESS As String
    Public Property OBO_OUTBOUNDTYPE_ID As Long
    Public Property OBT_DESCRIPTION As String
    Public Property OBO_SERVICE_DATE As Nullable(Of Date)
    ''' <summary>
    ''' Nothing here enforces that the MIN date comes before the MAX date or that the service date
    ''' falls between them.
    ''' </summary>
    Public Property OBO_SERVICE_DATE_MIN As Nullable(Of Date)
    Public Property OBO_SERVICE_DATE_MAX As Nullable(Of Date)
    Public Property OBO_NOTE As String
    Public Property OBO_STATE As String
    Public Property OBO_ROOT_ID As Nullable(Of Long)
    Public Property OOS_DESCRIPTION As String
    Public Property OBO_INTERFACE As String
    Public Property OBO_PRIORITY As Integer
    Public Property OBO_INTERFACE_DATE As Nullable(Of Date)
    Public Property POL_ID As Long
    Public Property PRO_ID As Long
    Public Property PRO_DESCRIPTION As String
    Public Property PRO_STATE As String
    ''' <summary>
    ''' This is the only ID typed as Decimal, so matching it against Long IDs needs a conversion.
    ''' </summary>
    Public Property OBO_CARRIER_TYPE_ID As Nullable(Of Decimal)
    Public Property OBO_TRACKING_NUMBER As String
    Public Property CRT_NAME As String
    Public Property OBO_CREATED_BY As String
    ''' <summary>
    ''' Unlike the nullable dates, an unset value here reads as Date.MinValue, not Nothing.
    ''' </summary>
    Public Property OBO_CREATED_ON As Date

End Class
