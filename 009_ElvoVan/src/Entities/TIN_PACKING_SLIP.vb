''' <summary>Table TIN_PACKING_SLIP of ContextOutbound: a packing slip (remisión) shipping an order.</summary>
Partial Public Class TIN_PACKING_SLIP
    Public Property TPS_ID As Long
    Public Property TPS_OWNER_ID As Long
    Public Property TPS_DEPOT_ID As Long
    Public Property TPS_ORDER_ID As Long
    Public Property TPS_ORDER_TYPE As String
    ''' <summary>
    ''' TPS_DATE is a plain Date while TPS_TIME is a String, so the time of day is kept as text
    ''' beside the date and must be parsed to combine the two.
    ''' </summary>
    Public Property TPS_DATE As Date
    Public Property TPS_TIME As String
    ''' <summary>
    ''' TPS_PLATFORM_ID and TPS_TRAFICCONTROL_ID are nullable, so a slip can exist with neither of
    ''' them set.
    ''' </summary>
    Public Property TPS_PLATFORM_ID As Nullable(Of Long)
    Public Property TPS_TRAFICCONTROL_ID As Nullable(Of Long)
    Public Property TPS_NOTES As String
    Public Property TPS_STATE As String
    Public Property TPS_ISSUER As String
    Public Property TPS_RECEIVER As String
    Public Property TPS_INTERFACE As String
    Public Property TPS_CREATED_BY As String
    Public Property TPS_CREATED_ON As Date
    Public Property TPS_MODIFIED_BY As String
    Public Property TPS_MODIFIED_ON As Date
    Public Property TPS_VERSION As Long
    Public Property TPS_DELETED As String
End Class
