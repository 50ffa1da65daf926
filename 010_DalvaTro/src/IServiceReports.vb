''' <summary>
''' Declares the query calls a reporting client can make, and holds no state of its own. Many
''' methods take an owner id and depot id first, then filters, and return a list of view-row
''' objects. A few return a single record, a count or an untyped Object. Several list methods have a
''' matching count method with the same filters, so a paged grid can fetch one page and the total
''' separately.
''' </summary>
Public Interface IServiceReports


    ''' <summary>
    ''' The movement-kind flags all default to False, so omitting them passes no kind selected.
    ''' StartDate and EndDate are strings here, unlike the Date parameters elsewhere, so the caller
    ''' chooses their text format.
    ''' </summary>
    Function VinLpnMaterialTransactionVo1GetList(OwnerId As Long, DepotId As Long, LpnCode As String, Sku As String, Reason As String, StartDate As String, EndDate As String, Document As String, Optional Inbound As Boolean = False, Optional InitialBalance As Boolean = False, Optional InputSettings As Boolean = False, Optional MoveOrder As Boolean = False, Optional Outbound As Boolean = False, Optional OutputSettings As Boolean = False, Optional PricingInbound As Boolean = False, Optional PricingOutbound As Boolean = False, Optional Putway As Boolean = False, Optional Relocate As Boolean = False, Optional Replenish As Boolean = False, Optional TransferInput As Boolean = False, Optional TransferOutput As Boolean = False, Optional Transit As Boolean = False, Optional Unsuscribe As Boolean = False) As List(Of VIN_LPN_MATERIAL_TRANSACT_VO2)


    Function TinReasonsGetList() As List(Of TIN_REASONS)

    ''' <summary>
    ''' ProcessDate is one required Date, so the content is requested at a single point in time
    ''' rather than over a range.
    ''' </summary>
    Function VinLpnContentInventoryGetListVO1(ByVal OwnerId As Long, ByVal DepotId As Long, ProcessDate As Date) As List(Of VIN_LPN_INVENTORY_CONTENT_VO1)


    ''' <summary>
    ''' Skip and Take default to 0 and SortExpression to Nothing. For example, Skip 40 with Take 20
    ''' would request the third page of 20 rows, and VinInventoryItemsGetCountList gives the total
    ''' for the pager.
    ''' </summary>
    Function VinInventoryItemsGetList(ByVal OwnerId As Long, ByVal DepotId As Long, Sku As String, Sku2 As String, ByVal Description As String, ByVal Ean13 As String, ByVal SlotClassification As String, Optional Skip As Long = 0, Optional Take As Long = 0, Optional SortExpression As String = Nothing) As List(Of VIN_INVENTORY_ITEMS_VO1)
    ''' <summary>
    ''' Takes the filters of VinInventoryItemsGetList, without SortExpression. A caller pairing a
    ''' total with a page must pass matching filter values itself.
    ''' </summary>
    Function VinInventoryItemsGetCountList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Sku As String, ByVal Sku2 As String, ByVal Description As String, ByVal Ean13 As String, ByVal Classifitacion As String, Optional Skip As Long = 0, Optional Take As Long = 0) As Long


    ''' <summary>
    ''' None of these filters is Optional, so every call site passes a value for each one, including
    ''' section, lane, column, height, depth and state.
    ''' </summary>
    Function VinInventoryLocationsGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Sku As String, Sku2 As String, ByVal Description As String, ByVal SlotClassification As String, ByVal Lpn As String, ByVal Location As String, ByVal SectionId As Long, ByVal LaneId As Long, ByVal RackPositionCode As String, Column As Long, Height As Long, PairOdd As String, Depth As Long, ByVal State As String, ByVal RackPositionOwnerId As Long, ByVal RackPositonItemId As Long) As List(Of VIN_INVENTORY_LOCATIONS_VO1)
    ''' <summary>
    ''' Returns the same row type as VinInventoryLocationsGetList, but is narrowed by three ids
    ''' only, for the locations of the item given as MaiId.
    ''' </summary>
    Function VinInventoryLocationsGetListBySkuId(OwnerId As Long, DepotId As Long, MaiId As Long) As List(Of VIN_INVENTORY_LOCATIONS_VO1)


    ''' <summary>
    ''' The state flags are separate Booleans that are all False by default, so a caller can set
    ''' several at once. DateStart and DateEnd default to Nothing. For a Visual Basic Date this is
    ''' the minimum value, 1 January of year 1, not a null.
    ''' </summary>
    Function TmtTaskUsersVo2GetList(OwnerId As Long, DepotId As Long, Optional TaskTypeId As Long = 0, Optional AllState As Boolean = False, Optional PendingState As Boolean = False, Optional ActiveState As Boolean = False, Optional PausedState As Boolean = False, Optional WPState As Boolean = False, Optional CompleteState As Boolean = False, Optional CanceledState As Boolean = False, Optional UserName As String = Nothing, Optional FilterDate As Boolean = False, Optional DateStart As Date = Nothing, Optional DateEnd As Date = Nothing) As List(Of VMT_TASKS_USERS_VO2)

    ''' <summary>
    ''' Takes the same filters as TmtTaskUsersVo2GetList, but names them UName and DateBegin and
    ''' returns VO3 rows. Because the names differ, a call using named arguments cannot be moved
    ''' from one method to the other unchanged.
    ''' </summary>
    Function TmtTaskUsersV03GetList(OwnerId As Long, DepotId As Long, Optional TaskTypeId As Long = 0, Optional AllState As Boolean = False, Optional PendingState As Boolean = False, Optional ActiveState As Boolean = False, Optional PausedState As Boolean = False, Optional WPState As Boolean = False, Optional CompleteState As Boolean = False, Optional CanceledState As Boolean = False, Optional UName As String = Nothing, Optional FilterDate As Boolean = False, Optional DateBegin As Date = Nothing, Optional DateEnd As Date = Nothing) As List(Of VMT_TASKS_USERS_VO3)




    'Packing
    Function TobPackingOrdersGetListVo2(OwnerId As Long, DepotId As Long, ProcessId As Long, OutboundOrderId As Long, OutboundOrder As String, PurchaseOrder As String, TaskId As Long, LpnSrcCode As String, LpnDstCode As String, MaiSku As String) As List(Of VOB_PACKING_ORDERS_VO2)
    ''' <summary>
    ''' Returns a single Long rather than rows. It has two date ranges: the interface dates sit next
    ''' to FilterDateInterace and the close dates next to FilterDate. OutboundOrderId and
    ''' PackingSlip default to Nothing, which is 0 for a Long.
    ''' </summary>
    Function TobPackingGetTotalCasesVo1(ByVal OwnerId As Long, ByVal DepotId As Long, Optional ByVal FilterDateInterace As Boolean = False, Optional ByVal BeginInterfaceDate As Date = Nothing, Optional ByVal EndInterfaceDate As Date = Nothing, Optional ByVal OutboundOrderId As Long = Nothing, Optional ByVal OutboundOrder As String = Nothing, Optional ByVal PurchaseOrder As String = Nothing, Optional ByVal LpnCode As String = Nothing, Optional ByVal Sku As String = Nothing, Optional ByVal FilterDate As Boolean = False, Optional ByVal PackingSlip As Long = Nothing, Optional ByVal DateCloseBegin As Date = Nothing, Optional ByVal DateCloseEnd As Date = Nothing) As Long


    Function TinLpnsStatesGetCList() As List(Of TMT_LPNS_STATES_VL)
    Function TmtItemTypesGetCList(ByVal OwnerId As Long, Optional ByVal State As String = Nothing) As List(Of TMT_ITEM_TYPES_VL)
    Function TmtItemsSpecList() As List(Of TMT_SPECS_VL)
    ''' <summary>
    ''' Unlike its count method, this requires Skip, Take and SortExpression before the optional
    ''' filters. Price defaults to Nothing, which is 0 for a Decimal, so passing 0 and omitting the
    ''' argument hand the implementation the same value.
    ''' </summary>
    Function TmtItemsGetByFilter(OwnerId As Long, Skip As Long, Take As Long, SortExpression As String, Optional Sku As String = Nothing, Optional Description As String = Nothing, Optional ItemTypeId As Long = Nothing, Optional Ean13 As String = Nothing, Optional Price As Decimal = Nothing, Optional Deleted As String = Nothing, Optional Sku2 As String = Nothing) As List(Of VMT_ITEMS_VO1)
    ''' <summary>
    ''' Takes the optional filters of TmtItemsGetByFilter in the same order, but with no paging or
    ''' sort, so one total can accompany pages fetched with matching filter values.
    ''' </summary>
    Function TmtItemsGetCountByFilter(ByVal OwnerId As Long, Optional ByVal Sku As String = Nothing, Optional ByVal Description As String = Nothing, Optional ByVal ItemTypeId As Long = Nothing, Optional ByVal Ean13 As String = Nothing, Optional ByVal Price As Decimal = Nothing, Optional ByVal Deleted As String = Nothing, Optional ByVal Sku2 As String = Nothing) As Long
    Function TmtItemsSlottingClassification() As List(Of TMT_SLOTTING_CLASSIFICATION_VL)


    'By Id

    Function VmtItemsGetById(ByVal OwnerId As Long, ByVal MaiId As Long) As VMT_ITEMS_VO1


    'TMT_UOMS
    Function TinUomsGetCList(ByVal OwnerId As Long, Optional ByVal State As String = Nothing) As List(Of TIN_UOMS_VL)

    'TIN_INSURANZAS
    Function TinSummaryInsurancesGetList(OwnerId As Long, DepotId As Long, StartDate As Date, EndDate As Date) As List(Of TIN_SUMMARY_INSURANCES)

    ''' <summary>
    ''' Takes the same parameter list as TinSummaryInsurancesGetList but returns
    ''' VIN_INTENTORY_HISTORY_VOLUME_V1 rows. The next method returns the V2 shape for the same
    ''' parameters.
    ''' </summary>
    Function TinSummaryM3GetList(OwnerId As Long, DepotId As Long, StartDate As Date, EndDate As Date) As List(Of VIN_INTENTORY_HISTORY_VOLUME_V1)

    Function VIN_INTENTORY_HISTORY_VOLUME_V2GetList(OwnerId As Long, DepotId As Long, StartDate As Date, EndDate As Date) As List(Of VIN_INTENTORY_HISTORY_VOLUME_V2)

    'OBK Outbound order

    Function VinOutboundOrderBkVo1GetByFilter(OwnerId As Long, DepotId As Long, Optional OrderId As Long = 0, Optional UomId As Long = 0, Optional Sku As String = Nothing, Optional Description As String = Nothing, Optional FilterDate As Boolean = False, Optional DateBegin As Date = Nothing, Optional DateEnd As Date = Nothing) As List(Of VIN_OUTBOUND_ORDERS_BK_VO1)

    'TLY_SECTIONS

    Function TlySectionsGetCList(ByVal DepotId As Long, Optional ByVal State As String = Nothing) As List(Of TLY_SECTIONS_VL)

    ''' <summary>
    ''' Lanes are filtered by SectionId, not by depot. A section id from TlySectionsGetCList, which
    ''' is keyed by depot, can be passed here to narrow the lanes.
    ''' </summary>
    Function TlyLanesGetCList(Optional ByVal SectionId As Long = Nothing, Optional ByVal State As String = Nothing) As List(Of TLY_LANES_VL)

    Function TlyRackPositionsGetPairOddColumns() As List(Of TLY_RACK_POSITIONS_COL_VL)

    ''' <summary>
    ''' Every optional argument defaults to Nothing, which means 0 for a Long, a null reference for
    ''' a String and False for a Boolean. So AllState, DLState, DOState, RIState, REState and
    ''' BLState are all False when omitted.
    ''' </summary>
    Function VlyRackPositionsVo2GetByFilter(ByVal DepotId As Long, Optional ByVal OwnerId As Long = Nothing, Optional ByVal ItemId As Long = Nothing, Optional ByVal SectionId As Long = Nothing, Optional ByVal LaneId As Long = Nothing, Optional ByVal Column As Long = Nothing, Optional ByVal Height As Long = Nothing, Optional ByVal PairOdd As String = Nothing, Optional ByVal Depth As Long = Nothing, Optional ByVal LpnCode As String = Nothing, Optional ByVal Sku As String = Nothing, Optional Code As String = Nothing, Optional ByVal AllState As Boolean = Nothing, Optional ByVal DLState As Boolean = Nothing, Optional ByVal DOState As Boolean = Nothing, Optional ByVal RIState As Boolean = Nothing, Optional ByVal REState As Boolean = Nothing, Optional ByVal BLState As Boolean = Nothing) As List(Of VLY_RACK_POSITIONS_VO2)
    ''' <summary>
    ''' Takes the depot plus the first three optional ids of VlyRackPositionsVo2GetByFilter and
    ''' returns VO3 rows, so both calls can receive the same ids.
    ''' </summary>
    Function VlyRackPositionsVo2GetTotalByState(ByVal DepotId As Long, Optional ByVal OwnerId As Long = Nothing, Optional ByVal ItemId As Long = Nothing, Optional ByVal SectionId As Long = Nothing) As List(Of VLY_RACK_POSITIONS_VO3)
    Function TlyLocationStatesGetCList() As List(Of TLY_LOCATION_STATES_VL)
    Function TlyStateTypes() As List(Of TLY_STATE_TYPES_VL)

    Function TmtCountriesGetCList(Optional ByVal State As String = Nothing) As List(Of TMT_COUNTRIES_VL)

    Function TmtCitiesGetCList(Optional ByVal DepartmentId As Long = Nothing, Optional ByVal State As String = "I") As List(Of TMT_CITIES_VL)

    ''' <summary>
    ''' Pages by CurrentIndex and Range instead of Skip and Take. TmtCitiesGetCountByFind takes the
    ''' same five filters without paging or sort, to supply the pager's total.
    ''' </summary>
    Function TmtCitiesFind(CurrentIndex As Long, Range As Long, Optional ByVal CountryId As Long = Nothing, Optional ByVal DepartmentId As Long = Nothing, Optional ByVal CityId As Long = Nothing, Optional ByVal Name As String = Nothing, Optional ByVal StateCity As String = Nothing, Optional ByVal SortExpression As String = Nothing) As List(Of TMT_CITIES_V01)
    Function TmtCitiesGetCountByFind(Optional ByVal CountryId As Long = Nothing, Optional ByVal DepartmentId As Long = Nothing, Optional ByVal CityId As Long = Nothing, Optional ByVal Name As String = Nothing, Optional ByVal StateCity As String = Nothing) As Long
    Function TmtCitiesGetCitDeoCou(CityId As Long) As TMT_CIT_DEP_COU

    Function TmtDepartmentsGetByCountry(CountryId As Long, Optional ByVal State As String = Nothing) As List(Of TMT_DEPARTMENTS_VL)

    ''' <summary>
    ''' Takes no owner or depot id. It requires Skip, Take and SortExpression first, and
    ''' TmtCustomersGetCountByFilter repeats its four optional filters for the total.
    ''' </summary>
    Function TmtCustomersGetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As List(Of VMT_CUSTOMERS_VO1)
    Function TmtCustomersGetCountByFilter(Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As Long

    Function VobOutboundTasksVo2ByFilter(OwnerId As Long, DepotId As Long, Optional TaskId As Long = 0, Optional OutboundOrderId As Long = 0, Optional Purchase As String = Nothing, Optional PackinSlipId As Long = 0, Optional CustomerId As Long = 0, Optional CityId As Long = 0) As List(Of VOB_OUTBOUND_TASKS_VO2)

    ''' <summary>
    ''' Adds ProcessId, FilterDate and a date range after the VO2 filters, which keep the same
    ''' order. A positional call written for VobOutboundTasksVo2ByFilter therefore binds to the same
    ''' parameters here.
    ''' </summary>
    Function VobOutboundTasksVo3ByFilter(OwnerId As Long, DepotId As Long, Optional TaskId As Long = 0, Optional OutboundOrderId As Long = 0, Optional Purchase As String = Nothing, Optional PackinSlipId As Long = 0, Optional CustomerId As Long = 0, Optional CityId As Long = 0, Optional ProcessId As Long = 0, Optional FilterDate As Boolean = Nothing, Optional DateBegin As Date = Nothing, Optional DateEnd As Date = Nothing) As List(Of VOB_OUTBOUND_TASKS_VO3)

    ''' <summary>
    ''' Has no FilterDate flag beside DateBegin and DateEnd, so an omitted range passes the minimum
    ''' Date value for both.
    ''' </summary>
    Function VobIncompleteShipmentsVo1GetByFilter(OwnerId As Long, DepotId As Long, Optional OutboundOrderId As Long = 0, Optional Order As String = Nothing, Optional Purchase As String = Nothing, Optional Sku As String = Nothing, Optional DateBegin As Date = Nothing, Optional DateEnd As Date = Nothing) As List(Of VOB_INCOMPLETE_SHIPMENTS_VO1)

    'TMT_OWNERS
    Function TmtOwnersFind(Optional ByVal DepotId As Long = Nothing, Optional ByVal Uid As String = Nothing, Optional ByVal Name As String = Nothing, Optional ByVal State As String = Nothing) As List(Of TMT_OWNERS)


    'Sku Content
    Function VinKardexVo1GetByFilter(OwnerId As Long, Optional Sku As String = Nothing, Optional Sku2 As String = Nothing, Optional Description As String = Nothing, Optional lote As String = Nothing, Optional OrderId As Long = Nothing, Optional Reason As String = Nothing,
                                     Optional PackingSlip As Long = Nothing, Optional Clasification As String = Nothing, Optional FilterDate As Boolean = False, Optional DateBegin As Date = Nothing, Optional DateEnd As Date = Nothing, Optional Order As String = Nothing) As List(Of VIN_KARDEX_VO1)
    Function ReasonGetCList() As List(Of TMT_REASON_VL)
    Function TmtGetResults() As List(Of TMT_GET_RESULTS_VL)
    Function TmtTypeReferenceGetCList() As List(Of TMT_TYPE_REF_VL)



    ''' <summary>
    ''' DateBegin, DateEnd and TxtOderId are nullable and not Optional, so each call passes them
    ''' explicitly, and a missing value arrives as Nothing rather than as 0 or the minimum date.
    ''' </summary>
    Function VinLpnBookingGetByFilter(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpnCode As String, ByVal Sku As String, ByVal TypeReference As String,
                                              ByVal Reference As String, ByVal DateBegin As Date?, ByVal DateEnd As Date?,
                                              ByVal TxtOderId As Long?, ByVal TxtTrackingNum As String, Optional ByVal FilterDate As Boolean = False) As List(Of VIN_LPN_BOOKINGS_VO3)


    Function TmtTaskTypesGetCList() As List(Of TMT_TASK_TYPES_VL)

    Function TmtCarriersGetCList(ByVal OwnerId As Long) As List(Of TMT_CARRIERS_VL)

    'Conf Shippment / Delivery orders
    Function VobDeliveryOrdersVo1GetCList(OwnerId As Long, DepotId As Long, Optional OrderId As Long = 0, Optional Order As String = Nothing, Optional PurchaseOrder As String = Nothing, Optional PackingSlipId As Long = Nothing, Optional CarrierId As Long = Nothing, Optional FilterDate As Boolean = Nothing, Optional StartDate As Date = Nothing, Optional EndDate As Date = Nothing) As List(Of VOB_DELIVERY_ORDERS_VO1)


    'TIN Insurances
    Function TinInsurancesGetList(OwnerId As Long, DepotId As Long, StartDate As Date, EndDate As Date) As Object

    'RPT_OUTBOUNDLINES_PROCESS_VO1
    Function RPT_OUTBOUNDLINES_PROCESS_VO1GetByFilter(OwnerId As Long, DepotId As Long, Sku As String, ProcessId As Long, ProcessDescription As String, Optional FilterDate As Boolean = False, Optional DateBegin As Date = Nothing, Optional DateEnd As Date = Nothing) As List(Of RPT_OUTBOUNDLINES_PROCESS_VO1)
End Interface
