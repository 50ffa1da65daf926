''' <summary>
''' view VMT_OWNER_DEPOTS_VO1 of the maintenance model.
''' </summary>
Public Class VMT_OWNER_DEPOTS_VO1
    Public Property ODP_ID As Long
    Public Property ODP_OWNER_ID As Long
    Public Property ODP_DEPOT_ID As Long
    ''' <summary>
    ''' This flag, ODP_ENABLE_CARTONIZACION and the other ENABLE and CARTONIZE properties are
    ''' String, not Boolean, so they are tested by comparing text.
    ''' </summary>
    Public Property ODP_PUTAWAY_PREGENERATE As String
    ''' <summary>
    ''' Nullable, like the interval, minutes, margin and strategy ids below, so an owner-depot row
    ''' can leave them unset and HasValue must be checked before Value.
    ''' </summary>
    Public Property ODP_PUTAWAY_REG_INTERVAL As Nullable(Of Long)
    Public Property ODP_PUTAWAY_STRATEGY_ID As Nullable(Of Long)
    Public Property ODP_PICKING_STRATEGY_ID As Nullable(Of Long)
    Public Property ODP_ENABLE_CARTONIZACION As String
    Public Property ODP_CARTONIZE_SALES_ORDERS As String
    Public Property ODP_CARTONIZE_MANUFACTURING As String
    Public Property ODP_SKIPTASK_WAIT_MINUTES As Nullable(Of Long)
    Public Property ODP_EXPN_MARGIN As Nullable(Of Long)
    Public Property ODP_INBOUND_PRINT_LPN As String
    ''' <summary>
    ''' ODP_UNDLV_LOCATION_TYPE, ODP_UNDLV_LOCATION_ID and ODP_UNDLV_LOCATION are three separate
    ''' properties, and nothing in this class keeps them in step, so they must be changed together.
    ''' The same holds for the three CRSDOCK properties.
    ''' </summary>
    Public Property ODP_UNDLV_LOCATION_TYPE As String
    Public Property ODP_UNDLV_LOCATION_ID As Nullable(Of Long)
    Public Property ODP_UNDLV_LOCATION As String
    Public Property ODP_REPLENISH_TASKS As String
    Public Property ODP_PALLET_STRATEGY_ID As Nullable(Of Long)
    Public Property ODP_DELIVERY_STRATEGY_ID As Nullable(Of Long)
    Public Property ODP_CRSDOCK_LOCATION_TYPE As String
    Public Property ODP_CRSDOCK_LOCATION_ID As Nullable(Of Long)
    Public Property ODP_CRSDOCK_LOCATION As String
    Public Property ODP_PCL As String
    Public Property ODP_CXS As String
    Public Property ODP_OTT_ID As Nullable(Of Long)
    Public Property ODP_ENABLE_PICK_CFT As String
    Public Property ODP_ENABLE_PALLET_CFT As String
    Public Property ODP_PROCESSORDER_TYPE_ID As Nullable(Of Long)
    Public Property ODP_PROCESSTAGE_TYPE As String
    Public Property ODP_PROCESSSTAGE_TYPE_ID As Nullable(Of Long)
    Public Property ODP_PROCESSTAGE As String
    Public Property OWN_NAME As String
    Public Property DPT_NAME As String
End Class
