''' <summary>
''' An inbound order with its provider, type and state descriptions and the totals of its lines.
''' </summary>
Public Class VIB_INBOUND_ORDERS_VO1
    ''' <summary>
    ''' Every id here is a plain Long except IBO_ROOT_ID, the only one that may be Nothing.
    ''' </summary>
    Public Property IBO_ID As Long
    Public Property IBO_OWNER_ID As Long
    Public Property IBO_DEPOT_ID As Long
    Public Property IBO_ORDER As String
    Public Property IBO_ORDER2 As String
    Public Property IBO_PURCHASE_ORDER As String
    Public Property IBO_INVOICE As String
    ''' <summary>
    ''' IBO_ORDER_DATE, IBO_CREATED_ON and IBO_MODIFIED_ON always carry a Date, while the service
    ''' and interface dates are nullable and may be empty.
    ''' </summary>
    Public Property IBO_ORDER_DATE As Date
    Public Property IBO_PROVIDER_ID As Long
    Public Property IBO_INBOUNDTYPE_ID As Long
    Public Property IBO_SERVICE_DATE As Date?
    Public Property IBO_NOTE As String
    Public Property IBO_STATE As String
    Public Property IBO_ROOT_ID As Long?
    Public Property IBO_INTERFACE As String
    Public Property IBO_INTERFACE_DATE As Date?
    Public Property IBO_CREATED_BY As String
    Public Property IBO_CREATED_ON As Date
    Public Property IBO_MODIFIED_BY As String
    Public Property IBO_MODIFIED_ON As Date
    Public Property IBO_VERSION As Long
    ''' <summary>
    ''' These three texts are carried beside the raw IBO_PROVIDER_ID, IBO_INBOUNDTYPE_ID and
    ''' IBO_STATE, so a grid can show names without further lookups.
    ''' </summary>
    Public Property PRV_NAME As String
    Public Property IBT_DESCRIPTION As String
    Public Property IOS_DESCRIPTION As String
    ''' <summary>
    ''' All line totals are nullable, so code summing or showing them should not assume a zero is
    ''' present.
    ''' </summary>
    Public Property IBO_LINES As Long?
    Public Property IBO_QTY As Decimal?
    Public Property IBO_QTY_CS As Decimal?
    Public Property IBO_QTY_RECEIVED As Decimal?
    Public Property IBO_QTY_RECEIVED_CS As Decimal?
End Class
