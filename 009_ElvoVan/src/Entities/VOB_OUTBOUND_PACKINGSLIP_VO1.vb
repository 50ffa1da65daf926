''' <summary>View VOB_OUTBOUND_PACKINGSLIP_VO1 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_OUTBOUND_PACKINGSLIP_VO1
    ''' <summary>
    ''' TPS_ID and OBO_OUTBOUNDTYPE_ID are the only non-nullable ids here. The order, owner and
    ''' depot links are all nullable.
    ''' </summary>
    Public Property TPS_ID As Long
    Public Property OBO_OUTBOUNDTYPE_ID As Long
    Public Property OBT_DESCRIPTION As String
    Public Property TPS_DATE As Nullable(Of Date)
    Public Property TPS_DEPOT_ID As Nullable(Of Long)
    Public Property TPS_ISSUER As String
    Public Property TPS_ORDER_ID As Nullable(Of Long)
    Public Property TPS_OWNER_ID As Nullable(Of Long)
    Public Property TPS_RECEIVER As String
    Public Property TPS_STATE As String
    Public Property TPS_CREATED_BY As String
    Public Property TPS_CREATED_ON As Nullable(Of Date)
    Public Property TPS_MODIFIED_BY As String
    Public Property TPS_MODIFIED_ON As Nullable(Of Date)
    Public Property OBO_PURCHASE_ORDER As String
    Public Property OBO_ORDER As String
    ''' <summary>
    ''' PRO_ID is nullable, so a packing-slip row may have no process order, and code reading it
    ''' must test HasValue.
    ''' </summary>
    Public Property PRO_ID As Nullable(Of Long)
End Class
