' Declares the service contract that client code calls for warehouse inventory work: looking up
' LPNs and their items, states, types, printers, owners, item masters and layout elements
' (sections, lanes, platforms, traffic areas, rack positions), and driving LPN transfers,
' relocations and physical inventory counts. Implementations return entity and view types from
' SWInventory.SWSEntities, plus nongeneric Hashtables and a DataTable for the more open-ended
' queries. Paged lookups come in pairs: a count method and a list method that repeats the same
' filters and adds Skip, Take and a sort expression. Callers should pass identical filter values
' to both members of a pair so the page total matches the rows returned.
Imports SWInventory.SWSEntities
Imports System.Windows.Forms
Imports Oracle.DataAccess.Client
Imports System.Data.Entity
Imports SWInventory.System.Data.Entity
Imports System.Data.Entity.Validation
Imports System.Data
Imports System.Data.Common

''' <summary>
''' Most state-changing members take the acting user's name as their last String argument. Several
''' validate and update members report their outcome as a String return value rather than a typed
''' result.
''' </summary>
Public Interface IServiceInventory

    ''' <summary>
    ''' Both arguments and the result are typed Object, so callers must cast the returned value back
    ''' to the concrete entity type.
    ''' </summary>
    Function CopyObject(ByVal src As Object, ByVal dst As Object) As Object
    ''' <summary>
    ''' Returns a nongeneric Hashtable, so keys and values arrive as Object and need casting by the
    ''' caller.
    ''' </summary>
    Function QueryHashTables() As Collections.Hashtable

    Function VinLpnsVo6GetByKey(ByVal Key As Long) As VIN_LPNS_VO6
    Function VinLpnsVo6GetByCode(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Code As String) As VIN_LPNS_VO6
    Function VinLpnsVo6GetByLocation(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LocationType As String, ByVal LocationId As Long) As List(Of VIN_LPNS_VO6)
    ''' <summary>
    ''' Takes the same eight filters, in the same order, as VinLpnsVo6GetList. LpnHasChilds is a
    ''' required Boolean, so every call supplies a value for it.
    ''' </summary>
    Function VinLpnsVo6GetListEstimatedRowCount(ByVal OwnerId As Long, ByVal DepotId As Long, _
                                                ByVal LpnCode As String, ByVal LpnType As String, ByVal LpnState As String, _
                                                ByVal LpnLocation As String, ByVal LpnInterface As String, ByVal LpnHasChilds As Boolean) As Long
    ''' <summary>
    ''' Skip and Take page the result. For example, the third page of 50 rows uses Skip = 100 and
    ''' Take = 50, and the estimated count above gives the page total.
    ''' </summary>
    Function VinLpnsVo6GetList(ByVal OwnerId As Long, ByVal DepotId As Long, _
                               ByVal LpnCode As String, ByVal LpnType As String, ByVal LpnState As String, _
                               ByVal LpnLocation As String, ByVal LpnInterface As String, ByVal LpnHasChilds As Boolean, _
                               ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String) As List(Of VIN_LPNS_VO6)

    Function TinLpnItemsGetByKey(ByVal Key As Long) As TIN_LPNITEMS
    ''' <summary>
    ''' Returns a single String rather than a list of entities, even when Qty asks for several.
    ''' </summary>
    Function TinLpnsGenerate(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Type As String, ByVal Qty As Long, ByVal UName As String) As String
    Function VinLpnItemsVo1GetById(ByVal Id As Long) As VIN_LPNITEMS_VO1
    ''' <summary>
    ''' The Sp-prefixed members below take only ids and the user name. Opening and closing an LPN
    ''' interface are separate calls.
    ''' </summary>
    Sub SpOpenLpnInterface(ByVal LpnId As Long, ByVal User As String)
    Sub SpCloseLpnInterface(ByVal LpnId As Long, ByVal User As String)
    ''' <summary>
    ''' Unlike the neighbouring Sp members, which are Subs, this returns a String that the caller
    ''' has to inspect.
    ''' </summary>
    Function SpUpdLpnLocation(ByVal LpnId As Long, ByVal LocationType As String, ByVal LocationId As Long, ByVal User As String) As String
    Sub SpUnsuscribeAllLpns(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal User As String)
    Sub SpUnsuscribeLpn(ByVal LpnId As Long, ByVal User As String)
    ''' <summary>
    ''' All keys travel in one String parameter, and one label String comes back per entry in the
    ''' list.
    ''' </summary>
    Function GetPlatformLabels(ByVal OwnerId As Long, ByVal Keys As String) As List(Of String)

    Function VinLpnItemsVo2GetById(ByVal Id As Long) As VIN_LPNITEMS_VO2
    Function VinLpnItemsVo4ListByLpnId(ByVal LpnId As Long) As List(Of VIN_LPNITEMS_VO4)
    Function VinLpnItemsVo4ListByLpnCode(ByVal LpnCode As String) As List(Of VIN_LPNITEMS_VO4)

    Function TmtLpnsStatesGettList() As List(Of TMT_LPNS_STATES)
    Function TmtLpnsStatesGettByKey(ByVal Key As String) As TMT_LPNS_STATES
    
    Function TinLpnsStatesGetCList() As List(Of TMT_LPNS_STATES_VL)
    Function TinLpnsInterfaceGetCList() As List(Of TIN_LPN_INTERFACES_VL)
    Function TinLpnTypesGetList() As List(Of TIN_LPN_TYPES_VL)
    Function TmtPrintersGetByUser(ByVal PlantId As Long, ByVal UName As String) As TMT_PRINTERS

    ''' <summary>
    ''' Moves pQty (a Decimal) of one source LPN item into the destination LPN.
    ''' </summary>
    Sub TransfersLpnCreate(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pSrcLpnId As Long, ByVal pSrcLpnItemId As Long, ByVal pDstLpnId As Long, ByVal pQty As Decimal, ByVal pUser As String)
    ''' <summary>
    ''' The source item id here is a String rather than a Long, and no quantity is passed.
    ''' </summary>
    Sub TransfersLpnsCreate(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pSrcLpnItemId As String, ByVal pDstLpnId As Long, ByVal pUser As String)
    ''' <summary>
    ''' Takes the quantity as a Long, while TransfersLpnCreate takes a Decimal, so fractional
    ''' quantities must be converted before validating.
    ''' </summary>
    Function TransfersLpnValidateMove(ByVal p_SrcId As Long, ByVal p_SrcType As String, ByVal p_DstId As Long, ByVal p_DstType As String, ByVal p_Quantity As Long, ByVal p_User As String) As String

    ''' <summary>
    ''' Returns a String verdict for moving an LPN to a location, taking the same location type and
    ''' id arguments as RelocatesLpnCreate.
    ''' </summary>
    Function RelocatesValidate(ByVal p_LpnType As String, ByVal p_LpnId As Long, ByVal p_LocationType As String, ByVal p_LocationId As Long) As String
    Sub RelocatesLpnCreate(ByVal pLpnId As Long, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLocationType As String, ByVal pLocationId As Long, ByVal pReason As String, ByVal pUser As String)

    Function TlyLocationStatesGetCList() As List(Of TLY_LOCATION_STATES_VL)
    Function TlyLocationTypesGetCList() As List(Of TLY_LOCATION_TYPES_VL)
    ''' <summary>
    ''' State defaults to Nothing when omitted.
    ''' </summary>
    Function TlySectionsGetCList(ByVal DepotId As Long, Optional ByVal State As String = Nothing) As List(Of TLY_SECTIONS_VL)
    ''' <summary>
    ''' SectionId defaults to 0 and State to Nothing, so the method can be called with no arguments
    ''' at all.
    ''' </summary>
    Function TlyLanesGetCList(Optional ByVal SectionId As Long = 0, Optional ByVal State As String = Nothing) As List(Of TLY_LANES_VL)
    Function TlyPlatformsGetByCode(ByVal DepotId As Long, ByVal Code As String) As TLY_PLATFORMS
    Function TlyTrafficAreasGetByCode(ByVal DepotId As Long, ByVal Code As String) As TLY_TRAFFIC_AREAS
    Function TlyRackPositionsGetByCode(ByVal DepotId As Long, ByVal Code As String) As VLY_RACK_POSITIONS_VO1
    Function TlyRackPositionsGetPairOddColumns() As List(Of TLY_RACK_POSITIONS_COL_VL)
    Function TlyRackPositionsGetRackPosition() As List(Of TLY_RACK_POSITIONS_TYPE_VL)
    ''' <summary>
    ''' Shares the optional filter list of TlyRackPositionsCountByFilter. Numeric filters default to
    ''' 0 and String filters default to Nothing.
    ''' </summary>
    Function TlyRackPositionsByFilter(ByVal DepotId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, _
                                      Optional ByVal SectionId As Long = 0, Optional LaneId As Long = 0, _
                                      Optional ByVal Column As Long = 0, Optional ByVal Height As Long = 0, Optional ByVal PairOdd As String = Nothing, Optional ByVal Depth As Long = 0, _
                                      Optional ByVal TypeRack As String = Nothing, Optional ByVal State As String = Nothing) As List(Of VLY_RACK_POSITIONS_VO1)
    ''' <summary>
    ''' Count companion to TlyRackPositionsByFilter; it takes the same filters but no paging or sort
    ''' arguments.
    ''' </summary>
    Function TlyRackPositionsCountByFilter(ByVal DepotId As Long, Optional ByVal SectionId As Long = 0, Optional LaneId As Long = 0, _
                                           Optional ByVal Column As Long = 0, Optional ByVal Height As Long = 0, Optional ByVal PairOdd As String = Nothing, Optional ByVal Depth As Long = 0, _
                                           Optional ByVal TypeRack As String = Nothing, Optional ByVal State As String = Nothing) As Long

    Function TmtItemsSpecList() As List(Of TMT_SPECS_VL)
    ''' <summary>
    ''' Price is a Decimal that defaults to 0, and Deleted is a String flag that defaults to
    ''' Nothing.
    ''' </summary>
    Function TmtItemsGetByFilter(ByVal OwnerId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, _
                                Optional ByVal Sku As String = Nothing, Optional ByVal Description As String = Nothing, _
                                Optional ByVal ItemTypeId As Long = 0, Optional ByVal Price As Decimal = 0, _
                                Optional ByVal Deleted As String = Nothing, Optional ByVal Sku2 As String = Nothing) As List(Of VMT_ITEMS_VO1)

    ''' <summary>
    ''' Count companion to TmtItemsGetByFilter with identical optional filters.
    ''' </summary>
    Function TmtItemsGetCountByFilter(ByVal OwnerId As Long, Optional ByVal Sku As String = Nothing, Optional ByVal Description As String = Nothing, _
                                     Optional ByVal ItemTypeId As Long = 0, Optional ByVal Price As Decimal = 0, _
                                     Optional ByVal Deleted As String = Nothing, Optional ByVal Sku2 As String = Nothing) As Long
    Function TmtItemListsGetCList(ByVal OwnerId As Long) As List(Of TMT_ITEM_LISTS_VL)
    Function TmtItemListValuesGetCList(ByVal ItemListId As Long) As List(Of TMT_ITEMLIST_VALUES_VL)

    Function TmtOwnersFind(Optional ByVal DepotId As Long = 0, Optional ByVal Uid As String = Nothing, Optional ByVal Name As String = Nothing, Optional ByVal State As String = Nothing) As List(Of TMT_OWNERS)

    Function TmtItemTypesGetCList(ByVal OwnerId As Long, Optional ByVal State As String = Nothing) As List(Of TMT_ITEM_TYPES_VL)

    Function TmtGetResults() As List(Of TMT_GET_RESULTS_VL)

    ''' <summary>
    ''' Unlike the item filters, Deleted defaults to "N" here, so omitting it passes "N" rather than
    ''' Nothing.
    ''' </summary>
    Function GeneralInventoryGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, _
                                  Optional ByVal Name As String = Nothing, Optional ByVal StateFiltert As String = Nothing, Optional ByVal Deleted As String = "N") As List(Of VIN_INVENTORIES_VO1)
    ''' <summary>
    ''' Count companion to GeneralInventoryGetList; it keeps the same "N" default for Deleted.
    ''' </summary>
    Function GeneralInventoryCountGetList(ByVal OwnerId As Long, ByVal DepotId As Long, Optional ByVal Name As String = Nothing, _
                                          Optional ByVal StateFiltert As String = Nothing, Optional ByVal Deleted As String = "N") As Long

    ''' <summary>
    ''' Returns a Hashtable page of locations for a String expression. GetCountLocations takes the
    ''' same expression and depot.
    ''' </summary>
    Function GetLocations(ByVal Expression As String, ByVal DepotId As Long, ByVal Skip As Long, ByVal Take As Long) As Collections.Hashtable
    Function GetCountLocations(ByVal Expression As String, ByVal DepotId As Long) As Long


    ''' <summary>
    ''' Carries both a SortIndex and a SortExpression. Qa_State_Id is Nullable(Of Decimal), so
    ''' Nothing can be passed for it.
    ''' </summary>
    Function TmtInventoryGetLpnitemsQueryString(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal SortIndex As Integer, ByVal SortExpression As String, ByVal Skip As Long, ByVal Take As Long, _
                                     ByVal Lpn_Code As String, ByVal Sku As String, ByVal Sku2 As String, ByVal Lot As String, ByVal Serial As String, _
                                     ByVal Description As String, ByVal Qa_State_Id As Nullable(Of Decimal), ByVal Lpn_Location As String) As Collections.Hashtable


    ''' <summary>
    ''' Takes a whole query as a String and returns an untyped DataTable.
    ''' </summary>
    Function TmtInventoryGetQueryResultSet(ByVal Query As String) As DataTable

    ' Physical inventories, their count orders and the locations each order counts (EditTinInventories).
    Function TinInventoriesSave(ByVal Inventory As VIN_INVENTORIES_VO1, ByVal User As String) As Long
    ''' <summary>
    ''' Returns the same VIN_INVENTORIES_VO1 type that TinInventoriesSave accepts, keyed by the Long
    ''' id that Save returns.
    ''' </summary>
    Function TinInventoriesGetByKey(ByVal InventoryId As Long) As VIN_INVENTORIES_VO1
    ''' <summary>
    ''' Count selects which counting round of the inventory the tasks belong to.
    ''' </summary>
    Function TinInventoryTasksGetList(ByVal InventoryId As Long, ByVal Count As Long) As List(Of TIN_INVENTORY_TASKS)
    Function TinInventoryTasksCreate(ByVal InventoryId As Long, ByVal Count As Long, ByVal TaskUser As String, ByVal User As String) As Long
    Sub TinInventoryTasksSetState(ByVal TaskId As Long, ByVal State As String, ByVal User As String)
    Sub TinInventoryTasksDelete(ByVal TaskId As Long, ByVal User As String)
    ''' <summary>
    ''' Returns an Integer, while the other task-creating members return Long.
    ''' </summary>
    Function TinInventoryTasksRecount(ByVal InventoryId As Long, ByVal Count As Long, ByVal User As String) As Integer
    ''' <summary>
    ''' Several locations are passed together in one String along with their location type.
    ''' </summary>
    Function TinInvTaskLinesCreate(ByVal TaskId As Long, ByVal LocationType As String, ByVal Locations As String, ByVal User As String) As Long
    Function TinInvTaskLinesDelete(ByVal TaskId As Long, ByVal Locations As String) As Long
    Function TinInvTaskLinesGetList(ByVal InventoryId As Long) As List(Of VIN_INVTASKLINES_VO1)
    ''' <summary>
    ''' Qty is Decimal?, so Nothing can be passed as well as a number.
    ''' </summary>
    Sub TinInvTaskLinesSetCount(ByVal LineId As Long, ByVal Qty As Decimal?, ByVal User As String)
    ''' <summary>
    ''' Takes only the inventory id and user and returns a Long.
    ''' </summary>
    Function TinInventoriesCloseAndAdjust(ByVal InventoryId As Long, ByVal User As String) As Long
    ''' <summary>
    ''' Returns plain user-name Strings.
    ''' </summary>
    Function TscUsersGetList() As List(Of String)


End Interface
