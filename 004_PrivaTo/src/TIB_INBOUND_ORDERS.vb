''' <summary>
''' Row of TIB_INBOUND_ORDERS of the maintenance model.
''' </summary>
Public Class TIB_INBOUND_ORDERS
    ''' <summary>
    ''' The key and owner fields are plain Long, so an object built without them reads 0 rather than
    ''' Nothing.
    ''' </summary>
    Public Property IBO_ID As Long
    Public Property IBO_OWNER_ID As Long
    Public Property IBO_DEPOT_ID As Long
    Public Property IBO_ORDER As String
    Public Property IBO_ORDER2 As String
    Public Property IBO_PURCHASE_ORDER As String
    Public Property IBO_INVOICE As String
    ''' <summary>
    ''' IBO_ORDER_DATE is a non-nullable Date and reads Date.MinValue until it is set, while the
    ''' service and interface dates below are Nullable and can stay Nothing.
    ''' </summary>
    Public Property IBO_ORDER_DATE As Date
    Public Property IBO_PROVIDER_ID As Long
    Public Property IBO_INBOUNDTYPE_ID As Long
    Public Property IBO_SERVICE_DATE As Nullable(Of Date)
    Public Property IBO_NOTE As String
    Public Property IBO_STATE As String
    ''' <summary>
    ''' This is declared Nullable(Of Long), so unlike the other ids it can be absent.
    ''' </summary>
    Public Property IBO_ROOT_ID As Nullable(Of Long)
    Public Property IBO_INTERFACE As String
    Public Property IBO_INTERFACE_DATE As Nullable(Of Date)
    Public Property IBO_CREATED_BY As String
    Public Property IBO_CREATED_ON As Date
    Public Property IBO_MODIFIED_BY As String
    Public Property IBO_MODIFIED_ON As Date
    Public Property IBO_VERSION As Long
    Public Property IBO_DELETED As String
End Class
