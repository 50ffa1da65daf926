''' <summary>
''' Holds one inventory-location row as plain auto-implemented properties, with no logic or
''' validation. Callers set and read every field directly. Until they are set, the non-nullable Long
''' and Decimal fields read zero and the strings read Nothing.
''' </summary>
Public Class VIN_INVENTORY_LOCATIONS_VO1
    Public Property LPI_ID As Long
    Public Property LPN_OWNER_ID As Long
    Public Property LPN_DEPOT_ID As Long
    Public Property MAI_ID As Long
    Public Property MAI_SKU As String
    Public Property LPN_LOCATION_TYPE As String
    ''' <summary>
    ''' Nullable, so Nothing can mark that no value was set, unlike the plain Long ID fields above,
    ''' which read zero when unset.
    ''' </summary>
    Public Property LPN_LOCATION_ID As Long?
    Public Property LPN_LOCATION As String
    Public Property LOCATION_STATE_CODE As String
    Public Property LOCATION_STATE_NAME As String
    Public Property LPN_ID As Long
    Public Property LPN_CODE As String
    Public Property MAI_DESCRIPTION As String
    Public Property MAI_SKU2 As String
    Public Property MAI_SLOTTING_CLASSIFICATION As String
    Public Property UOM_DESCRIPTION As String
    Public Property LPI_QTY As Decimal
    Public Property RCP_COLUMN As Short?
    Public Property RCP_HEIGHT As Short?
    Public Property RCP_LANE_ID As Long?
    Public Property RCP_ALLOWED_LPNS As Long?
    Public Property RCP_STATE As String
    Public Property RCP_OWNER_ID As Long?
    Public Property RCP_ITEM_ID As Long?
    Public Property SEC_DESCRIPTION As String
    Public Property SEC_ID As Long?
    Public Property LAN_DESCRIPTION As String
    ''' <summary>
    ''' Typed Long, unlike the Decimal LPI_QTY, so it can hold whole numbers only.
    ''' </summary>
    Public Property LPI_QTY_BOOKING As Long
End Class
