''' <summary>
''' Holds one rack position as plain data with no logic of its own: where it sits in a lane by
''' column, height and depth, its sizes, state and area links, audit fields, and object references
''' to its lane, location state, owner and item.
''' </summary>
Public Class TLY_RACK_POSITIONS
    Public Property RCP_ID As Long
    Public Property RCP_LANE_ID As Long
    Public Property RCP_COLUMN As Short
    Public Property RCP_HEIGHT As Short
    Public Property RCP_DEPTH As Short
    Public Property RCP_TYPE As String
    Public Property RCP_RACK_TYPE_ID As Long
    Public Property RCP_MULTIREFERENCE As String
    ''' <summary>
    ''' Each Long? or Decimal? field may hold Nothing, so a position can exist without an owner,
    ''' item, size or area; read Value only after HasValue is checked.
    ''' </summary>
    Public Property RCP_OWNER_ID As Long?
    Public Property RCP_ITEM_ID As Long?
    Public Property RCP_WIDTH_SIZE As Decimal?
    Public Property RCP_HEIGHT_SIZE As Decimal?
    Public Property RCP_DEPTH_SIZE As Decimal?
    Public Property RCP_STATE As String
    Public Property RCP_INPUT_AREA_ID As Long?
    Public Property RCP_SUPPLY_AREA_ID As Long?
    Public Property RCP_PICKING_AREA_ID As Long?
    Public Property RCP_CREATED_BY As String
    Public Property RCP_CREATED_ON As Date
    Public Property RCP_MODIFIED_BY As String
    Public Property RCP_MODIFIED_ON As Date
    Public Property RCP_VERSION As Long
    Public Property RCP_DELETED As String
    Public Property RCP_UOM_ID As Long?
    Public Property RCP_ALLOWED_LPNS As Long?
    Public Property RCP_PIA As String
    Public Property RCP_CODE As String
    Public Property RCP_HEIGHT_CODE As String
    Public Property RCP_POSITION_CODE As String
    Public Property RCP_DEPOT_ID As Long
    Public Property RCP_PUTAWAY_TASKS As Long?
    Public Property RCP_LPNS As Long?
    Public Property RCP_INVENTORY_AREA_ID As Long?
    Public Property RCP_DRIVEIN_ITEM_ID As Long?
    Public Property RCP_COLUMN_GROUP As Long?

    ''' <summary>
    ''' These object references sit beside their matching ID fields, and nothing in this class keeps
    ''' the two in step.
    ''' </summary>
    Public Overridable Property TLY_LANES As TLY_LANES
    Public Overridable Property TLY_LOCATION_STATES As TLY_LOCATION_STATES
    Public Overridable Property TMT_OWNERS As TMT_OWNERS
    Public Overridable Property TMT_ITEMS As TMT_ITEMS
End Class
