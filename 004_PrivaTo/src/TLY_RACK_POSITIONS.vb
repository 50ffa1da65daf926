''' <summary>
''' Row of TLY_RACK_POSITIONS of the maintenance model.
''' </summary>
Public Class TLY_RACK_POSITIONS
    Public Property RCP_ID As Long
    Public Property RCP_LANE_ID As Long
    ''' <summary>
    ''' Column, height and depth are Short and hold -32768 to 32767, so converting a larger Integer
    ''' such as 40000 into one raises OverflowException under the default overflow checking of
    ''' Visual Basic.
    ''' </summary>
    Public Property RCP_COLUMN As Short
    Public Property RCP_HEIGHT As Short
    Public Property RCP_DEPTH As Short
    Public Property RCP_TYPE As String
    Public Property RCP_RACK_TYPE_ID As Nullable(Of Long)
    Public Property RCP_MULTIREFERENCE As String
    Public Property RCP_OWNER_ID As Nullable(Of Long)
    Public Property RCP_ITEM_ID As Nullable(Of Long)
    ''' <summary>
    ''' The three sizes are Nullable(Of Decimal), unlike the Short grid indices above, so a size can
    ''' be absent while an index always holds a number, which is 0 by default.
    ''' </summary>
    Public Property RCP_WIDTH_SIZE As Nullable(Of Decimal)
    Public Property RCP_HEIGHT_SIZE As Nullable(Of Decimal)
    Public Property RCP_DEPTH_SIZE As Nullable(Of Decimal)
    Public Property RCP_STATE As String
    Public Property RCP_INPUT_AREA_ID As Nullable(Of Long)
    Public Property RCP_SUPPLY_AREA_ID As Nullable(Of Long)
    Public Property RCP_PICKING_AREA_ID As Nullable(Of Long)
    Public Property RCP_CREATED_BY As String
    Public Property RCP_CREATED_ON As Date
    Public Property RCP_MODIFIED_BY As String
    Public Property RCP_MODIFIED_ON As Date
    Public Property RCP_VERSION As Long
    Public Property RCP_DELETED As String
    ''' <summary>
    ''' Every member from here to the end is Nullable or String, so a row that never sets them reads
    ''' Nothing for each.
    ''' </summary>
    Public Property RCP_UOM_ID As Nullable(Of Long)
    Public Property RCP_ALLOWED_LPNS As Nullable(Of Long)
    Public Property RCP_PIA As String
    Public Property RCP_CODE As String
    Public Property RCP_HEIGHT_CODE As String
    Public Property RCP_POSITION_CODE As String
    Public Property RCP_DEPOT_ID As Nullable(Of Long)
    Public Property RCP_PUTAWAY_TASKS As Nullable(Of Long)
    Public Property RCP_LPNS As Nullable(Of Long)
    Public Property RCP_INVENTORY_AREA_ID As Nullable(Of Long)
    Public Property RCP_DRIVEIN_ITEM_ID As Nullable(Of Long)
    Public Property RCP_COLUMN_GROUP As Nullable(Of Long)
End Class
