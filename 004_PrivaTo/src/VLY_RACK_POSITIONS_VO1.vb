''' <summary>
''' view VLY_RACK_POSITIONS_VO1 of the maintenance model.
''' </summary>
Public Class VLY_RACK_POSITIONS_VO1
    ''' <summary>
    ''' Util.OrderBy looks up sort columns by this property's exact name, so renaming it makes a
    ''' sort string such as "RCP_ID desc" throw an ArgumentException.
    ''' </summary>
    Public Property RCP_ID As Long
    Public Property RCP_CODE As String
    Public Property RCP_LANE_ID As Long
    Public Property LAN_DESCRIPTION As String
    Public Property LAN_SECTION_ID As Long
    Public Property SEC_DESCRIPTION As String
    Public Property SEC_DEPOT_ID As Long
    Public Property RCP_COLUMN As Long
    Public Property RCP_HEIGHT As Long
    Public Property RCP_DEPTH As Long
    Public Property RCP_TYPE As String
    Public Property UOM_DESCRIPTION As String
    Public Property OWN_NAME As String
    Public Property RCP_STATE As String
    Public Property RLS_NAME As String
    Public Property QUANTITY_LPNS As Nullable(Of Long)
    Public Property RCP_DELETED As String
    Public Property RCP_MULTIREFERENCE As String
    ''' <summary>
    ''' Nullable, as are the area, owner, item, UOM and size properties below, and Value throws on
    ''' Nothing, so check HasValue first.
    ''' </summary>
    Public Property RCP_RACK_TYPE_ID As Nullable(Of Long)
    Public Property RCP_INPUT_AREA_ID As Nullable(Of Long)
    Public Property RCP_PICKING_AREA_ID As Nullable(Of Long)
    Public Property RCP_SUPPLY_AREA_ID As Nullable(Of Long)
    Public Property RCP_OWNER_ID As Nullable(Of Long)
    Public Property RCP_ITEM_ID As Nullable(Of Long)
    Public Property RCP_PIA As String
    Public Property RCP_ALLOWED_LPNS As Nullable(Of Long)
    Public Property RCP_UOM_ID As Nullable(Of Long)
    Public Property RCP_HEIGHT_SIZE As Nullable(Of Decimal)
    Public Property RCP_WIDTH_SIZE As Nullable(Of Decimal)
    Public Property RCP_DEPTH_SIZE As Nullable(Of Decimal)
End Class
