''' <summary>
''' Inventory by location (one row per LPN item with its location), over VIN_INVENTORY_LOCATIONS_VO1.
''' </summary>
Public Class VinInventoryLocationsDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The owner's stock in the depot by location. Empty or Nothing texts and zero ids or
    ''' coordinates are no filter; PairOdd "P" keeps even columns and "I" odd ones; Location matches
    ''' the start of the location text. RackPositionOwnerId and RackPositonItemId match the rack
    ''' position's assigned owner and item.
    ''' </summary>
    Public Function GetList(OwnerId As Long, DepotId As Long, Sku As String, Sku2 As String, Description As String, SlotClassification As String, Lpn As String, Location As String, SectionId As Long, LaneId As Long, RackPositionCode As String, Column As Long, Height As Long, PairOdd As String, Depth As Long, State As String, RackPositionOwnerId As Long, RackPositonItemId As Long) As List(Of VIN_INVENTORY_LOCATIONS_VO1)
        Dim AnySku As Boolean = String.IsNullOrEmpty(Sku), AnySku2 As Boolean = String.IsNullOrEmpty(Sku2)
        Dim AnyDesc As Boolean = String.IsNullOrEmpty(Description), AnyClass As Boolean = String.IsNullOrEmpty(SlotClassification)
        Dim AnyLpn As Boolean = String.IsNullOrEmpty(Lpn), AnyLoc As Boolean = String.IsNullOrEmpty(Location)
        Dim AnyCode As Boolean = String.IsNullOrEmpty(RackPositionCode), AnyState As Boolean = String.IsNullOrEmpty(State)
        Dim Even As Boolean = PairOdd = "P", Odd As Boolean = PairOdd = "I"
        Dim DescUp As String = If(Description, "").ToUpper()
        Dim q = From o In Context.VIN_INVENTORY_LOCATIONS_VO1
                Where o.LPN_OWNER_ID = OwnerId AndAlso o.LPN_DEPOT_ID = DepotId AndAlso (AnySku OrElse o.MAI_SKU = Sku) _
                    AndAlso (AnySku2 OrElse o.MAI_SKU2 = Sku2) AndAlso (AnyDesc OrElse o.MAI_DESCRIPTION.ToUpper().IndexOf(DescUp) >= 0) _
                    AndAlso (AnyClass OrElse o.MAI_SLOTTING_CLASSIFICATION = SlotClassification) AndAlso (AnyLpn OrElse o.LPN_CODE = Lpn) _
                    AndAlso (AnyLoc OrElse o.LPN_LOCATION.IndexOf(Location) = 0) AndAlso (SectionId = 0 OrElse o.SEC_ID = SectionId) _
                    AndAlso (LaneId = 0 OrElse o.RCP_LANE_ID = LaneId) AndAlso (AnyCode OrElse o.LPN_LOCATION = RackPositionCode) _
                    AndAlso (Column = 0 OrElse o.RCP_COLUMN = Column) AndAlso (Height = 0 OrElse o.RCP_HEIGHT = Height) _
                    AndAlso (Not Even OrElse o.RCP_COLUMN Mod 2 = 0) AndAlso (Not Odd OrElse o.RCP_COLUMN Mod 2 = 1) _
                    AndAlso (AnyState OrElse o.LOCATION_STATE_CODE = State) _
                    AndAlso (RackPositionOwnerId = 0 OrElse o.RCP_OWNER_ID = RackPositionOwnerId) AndAlso (RackPositonItemId = 0 OrElse o.RCP_ITEM_ID = RackPositonItemId)
                Order By o.LPN_LOCATION, o.MAI_SKU
                Select o
        Return q.ToList()
    End Function

    ''' <summary>
    ''' Where one item (MaiId) of the owner is stored in the depot.
    ''' </summary>
    Public Function GetListById(OwnerId As Long, DepotId As Long, MaiId As Long) As List(Of VIN_INVENTORY_LOCATIONS_VO1)
        Return (From o In Context.VIN_INVENTORY_LOCATIONS_VO1
                Where o.LPN_OWNER_ID = OwnerId AndAlso o.LPN_DEPOT_ID = DepotId AndAlso o.MAI_ID = MaiId
                Order By o.LPN_LOCATION
                Select o).ToList()
    End Function
End Class
