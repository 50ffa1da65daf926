' Declares the service contract for outbound warehouse work: outbound orders and their lines,
' process orders, picking, tasks, packing slips, waybills, labels, cartonization, order planning,
' interface imports, and master-data lookups. The interface holds no state and fixes no call
' order; it only sets the shapes that callers and implementations agree on. Several patterns
' recur. Paged queries take Skip/Take or CurrentIndex/Range with a SortExpression and have a count
' member with the same filters. Boolean "Vld" functions share their keys with a Sub that also
' takes a user name. Bulk variants pass several ids in one String. Results come back as typed
' lists, DataTables, Strings or String arrays.
Imports ElvoVan.TOB_ORDERS_PLANNING
Imports SW_Entities.TOB_PROCESSING_PKBYORD
Imports ElvoVan.TOB_PROCESS_REPLENISH
Imports ElvoVan._SpInvoiceDao
Imports ElvoVan.TMT_DOCUMENTS_FILES_VL
Imports MRG.DTO
Imports ElvoVan.TOB_OUTBOUND_TASKS
''' <summary>
''' A class implementing this interface must supply every member below. The #Region blocks only
''' group members in the editor and have no effect at run time.
''' </summary>
Public Interface IServiceOutbound

    ''' <summary>
    ''' Both parameters and the result are typed Object, so the compiler cannot check that src and
    ''' dst are compatible. Callers must cast the returned value themselves.
    ''' </summary>
    Function CopyObject(src As Object, dst As Object) As Object

    ''' <summary>
    ''' Takes no arguments and returns a non-generic Hashtable. Keys and values come back as Object
    ''' and must be cast by the caller.
    ''' </summary>
    Function QueryHashTables() As System.Collections.Hashtable

    ''' <summary>
    ''' The sequence is chosen by a name string at run time, so a misspelled name is only caught
    ''' when the call runs. The increment and the result are Decimal. A caller storing the result in
    ''' a Long must convert it, for example with CLng, which throws OverflowException if the value
    ''' is outside the Long range.
    ''' </summary>
    Function SP_SEQUENCE_NEXTVAL(ByVal p_SEQUENCE_NAME As String, ByVal P_INCREMENT As Decimal) As Decimal

#Region "OBJECT TOB_OUTBOUND_ORDERS DATABASE"

#Region "Outbound Order Vob"
#Region "Outbound Order Normal"
    ''' <summary>
    ''' An Optional parameter with a default of Nothing takes the type's default value: 0 for Long,
    ''' Date.MinValue for Date, False for Boolean, and a null reference for String. For example,
    ''' omitting OrderId passes 0, so an implementation cannot tell "not given" from an explicit 0.
    ''' Skip, Take and SortExpression page the rows. TobOutboundOrdersCountGetList takes the same
    ''' filters without the paging arguments.
    ''' </summary>
    Function TobOutboundOrdersGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Document As String, ByVal CustomerId As Long, ByVal State As String, ByVal ServiceDateFrom As Date, ByVal ServiceDateTo As Date, ByVal OutboundType As Long, ByVal StoreId As Long, ByVal CityId As Long, ByVal ServiceDateMinFrom As Date, ByVal ServiceDateMinTo As Date, ByVal ServiceDateMaxFrom As Date, ByVal ServiceDateMaxTo As Date, ByVal CreatedBy As String, ByVal CreatedOnFrom As Date, ByVal CreatedOnTo As Date, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional ByVal OrderId As Long = Nothing, Optional ByVal OnlyCopy As Boolean = False, Optional ByVal PurchaseOrder As String = Nothing, Optional ByVal InterfaceDateFrom As Date = Nothing, Optional ByVal InterfaceDateTo As Date = Nothing, Optional Store2Id As Long = Nothing, Optional ByVal GroupOrdersId As String = Nothing, Optional CarrierType As Long = Nothing, Optional TrackingNumber As String = Nothing, Optional Document2 As String = Nothing, Optional Invoice As String = Nothing) As List(Of VOB_OUTBOUND_ORDERS_VO1)

    ''' <summary>
    ''' Count partner of TobOutboundOrdersGetList, with the same filters except Skip, Take and
    ''' SortExpression. To make a page count agree with the rows shown, pass exactly the same filter
    ''' values to both calls.
    ''' </summary>
    Function TobOutboundOrdersCountGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Document As String, ByVal CustomerId As Long, ByVal State As String, ByVal ServiceDateFrom As Date, ByVal ServiceDateTo As Date, ByVal OutboundType As Long, ByVal StoreId As Long, ByVal CityId As Long, ByVal ServiceDateMinFrom As Date, ByVal ServiceDateMinTo As Date, ByVal ServiceDateMaxFrom As Date, ByVal ServiceDateMaxTo As Date, ByVal CreatedBy As String, ByVal CreatedOnFrom As Date, ByVal CreatedOnTo As Date, Optional ByVal OrderId As Long = Nothing, Optional ByVal OnlyCopy As Boolean = False, Optional ByVal PurchaseOrder As String = Nothing, Optional ByVal InterfaceDateFrom As Date = Nothing, Optional ByVal InterfaceDateTo As Date = Nothing, Optional Store2Id As Long = Nothing, Optional ByVal GroupOrdersId As String = Nothing, Optional CarrierType As Long = Nothing, Optional TrackingNumber As String = Nothing, Optional Document2 As String = Nothing, Optional Invoice As String = Nothing) As Long

#End Region
    ''' <summary>
    ''' Returns order-line rows (VOB_OUT_PRO_ORDERLINES_VO1), not order rows. Compared with
    ''' TobOutboundOrdersGetList, it adds an optional ProcessId and does not have Store2Id,
    ''' GroupOrdersId, Document2 or Invoice.
    ''' </summary>
    Function TobOutboundOrdersGetListByProcess(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Document As String, ByVal CustomerId As Long, ByVal State As String, ByVal ServiceDateFrom As Date, ByVal ServiceDateTo As Date, ByVal OutboundType As Long, ByVal StoreId As Long, ByVal CityId As Long, ByVal ServiceDateMinFrom As Date, ByVal ServiceDateMinTo As Date, ByVal ServiceDateMaxFrom As Date, ByVal ServiceDateMaxTo As Date, ByVal CreatedBy As String, ByVal CreatedOnFrom As Date, ByVal CreatedOnTo As Date, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional ByVal OrderId As Long = Nothing, Optional ByVal OnlyCopy As Boolean = False, Optional ByVal PurchaseOrder As String = Nothing, Optional ByVal InterfaceDateFrom As Date = Nothing, Optional ByVal InterfaceDateTo As Date = Nothing, Optional ByVal ProcessId As Long = Nothing, Optional ByVal CarrierType As Long = Nothing, Optional ByVal TrackingNumber As String = Nothing) As List(Of VOB_OUT_PRO_ORDERLINES_VO1)

    ''' <summary>
    ''' Count partner of TobOutboundOrdersGetListByProcess. Unlike the other count members it still
    ''' takes Skip and Take, but no SortExpression. Its optional filters end at ProcessId, so
    ''' CarrierType and TrackingNumber cannot be passed here.
    ''' </summary>
    Function TobOutboundOrdersCountGetListByProcess(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Document As String, ByVal CustomerId As Long, ByVal State As String, ByVal ServiceDateFrom As Date, ByVal ServiceDateTo As Date, ByVal OutboundType As Long, ByVal StoreId As Long, ByVal CityId As Long, ByVal ServiceDateMinFrom As Date, ByVal ServiceDateMinTo As Date, ByVal ServiceDateMaxFrom As Date, ByVal ServiceDateMaxTo As Date, ByVal CreatedBy As String, ByVal CreatedOnFrom As Date, ByVal CreatedOnTo As Date, ByVal Skip As Long, ByVal Take As Long, Optional ByVal OrderId As Long = Nothing, Optional ByVal OnlyCopy As Boolean = False, Optional ByVal PurchaseOrder As String = Nothing, Optional ByVal InterfaceDateFrom As Date = Nothing, Optional ByVal InterfaceDateTo As Date = Nothing, Optional ByVal ProcessId As Long = Nothing) As Long

    ''' <summary>
    ''' Returns one VOB_OUTBOUND_ORDERS_VO1 for an owner, depot and id. TobOutboundOrderGetVo1ByKey
    ''' has the same parameter shape and the same return type.
    ''' </summary>
    Function TobOutboundOrdersVo1GetByKey(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Id As Long) As VOB_OUTBOUND_ORDERS_VO1

    Function TobOutboundOrdersGetStates() As List(Of TMT_OUTBOUNDORDER_STATES_VL)

    ''' <summary>
    ''' Takes the source order id and the acting user, and returns a Long as its only result.
    ''' </summary>
    Function TobOutboundOrdersCopy(ByVal OutboundOrderId As Long, ByVal User As String) As Long

    Function TobOutboundOrderGetVo1ByKey(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Key As Long) As VOB_OUTBOUND_ORDERS_VO1

    ''' <summary>
    ''' Returns a Boolean for an order id. It needs no user, while TobOutboundOrdersDeleted takes
    ''' the same id plus UName.
    ''' </summary>
    Function TobOutboundOrdersEnabledToDeleted(ByVal OutbounOrderId As Long) As Boolean

    ''' <summary>
    ''' As a Sub it returns nothing, so any failure can only reach the caller as an exception.
    ''' </summary>
    Sub TobOutboundOrdersDeleted(ByVal Id As Long, ByVal UName As String)

    ''' <summary>
    ''' State is passed as free text, so the compiler does not check the value. The updated
    ''' TOB_OUTBOUND_ORDERS is returned to the caller.
    ''' </summary>
    Function TobOutboundUpdateState(ByVal OutboundOrderId As Long, ByVal State As String, ByVal UName As String) As TOB_OUTBOUND_ORDERS

    ''' <summary>
    ''' Takes an untyped System.Data.DataRow instead of an entity. Column lookups on the row are
    ''' resolved at run time, not checked by the compiler.
    ''' </summary>
    Function TobOutboundOrdersUpdInterface(ByVal Row As System.Data.DataRow, ByVal UName As String) As TOB_OUTBOUND_ORDERS

    ''' <summary>
    ''' Several orders are passed together in the single p_Orders string and all receive the same
    ''' Value. The outcome comes back as a String array.
    ''' </summary>
    Function SpOboPriorityChange(ByVal p_Orders As String, ByVal Value As Long, ByVal User As String) As String()

    ''' <summary>
    ''' Here OrderId is a String, unlike the Long order ids used elsewhere, so one call can carry
    ''' more than a single number. The result is a String array.
    ''' </summary>
    Function SpUnfilledOrders(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal OrderId As String, ByVal User As String) As String()

    ''' <summary>
    ''' Has the same parameters as SpUnfilledOrders but returns a single String instead of an array.
    ''' </summary>
    Function SpCancelOrders(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal OrderId As String, ByVal User As String) As String

    ''' <summary>
    ''' Has the same parameter shape as SpCancelOrders and also returns one String.
    ''' </summary>
    Function SpReleaseOrderBookinngLbl(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal OrderId As String, ByVal User As String) As String

    ''' <summary>
    ''' Has the same parameters as SpUnfilledOrders and, like it, returns a String array.
    ''' </summary>
    Function SpEnabledOrders(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal OrderId As String, ByVal User As String) As String()

    ''' <summary>
    ''' Filters by an owner and an array of Long order ids, with no depot argument. The ids come as
    ''' an array here, while other bulk members use strings.
    ''' </summary>
    Function VobOutboundOrderGetListIds(OwnerId As Long, ListOrderIds As Long()) As System.Collections.Generic.List(Of VOB_OUTBOUND_ORDERS_VO1)
#End Region

#Region "GET ORDERS EDI"
    ''' <summary>
    ''' The order ids are passed as one string in p_obo_ids. GetProcessOrders_SP_Invoice has an
    ''' identical parameter list and also returns _SpInvoiceDao rows.
    ''' </summary>
    Function GetOrders_SP_Invoice(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal p_obo_ids As String) As List(Of _SpInvoiceDao)
#End Region

#Region "OBJECT TOB_OUTBOUND_ORDERLINES VOB"


    ''' <summary>
    ''' Takes only a single id, with no owner or depot scoping.
    ''' </summary>
    Function TobOutboundOrderLinesGetListVo2(Id As Long) As List(Of VOB_OUTBOUND_ORDERLINES_VO2)

    ''' <summary>
    ''' Despite the "Orders" in its name, this returns order-line rows (VOB_OUTBOUND_ORDERLINES_VO1)
    ''' for one outbound order id.
    ''' </summary>
    Function VobOutboundOrdersVo1GetListVO1(ByVal OutorderId As Long) As List(Of VOB_OUTBOUND_ORDERLINES_VO1)

    ''' <summary>
    ''' TxtTaskId is Nullable(Of Long), so an absent task filter (Nothing) is different from 0. This
    ''' differs from the Optional Long = Nothing parameters elsewhere, which collapse to 0.
    ''' SortExpression is optional and defaults to a null string.
    ''' </summary>
    Function TobOutboundOrdersVo6GetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal TxtTaskId As System.Nullable(Of Long), ByVal TxtLpn As String, ByVal Skip As Long, ByVal Take As Long, Optional ByVal SortExpression As String = Nothing) As List(Of VOB_OUTBOUND_ORDERLINES_VO6)

    ''' <summary>
    ''' Removes lines by order id. The user name is passed alongside, as in
    ''' TobOutboundOrdersDeleted.
    ''' </summary>
    Sub TobOutboundOrderLinesDeleteByOrder(ByVal OutboundOrderId As Long, ByVal UName As String)

    ''' <summary>
    ''' Takes a task id, an LPN code and a second Code string, and returns an OutboundLine.
    ''' sp_create_picking_ufn returns the same type.
    ''' </summary>
    Function sp_OutboundValidate(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Outbound_task_id As Long, ByVal Lpn_code As String, ByVal Code As String, ByVal Uname As String) As OutboundLine

#End Region

#Region "TOB_OUTBOUND_TYPES"

    Function TmtOutboundTypesGetCList(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of TMT_OUTBOUND_TYPES_VL)

#End Region

#Region "CUSTOMERS"

    Function TmtCustomersGetCList() As List(Of TMT_CUSTOMERS_VL)

    ''' <summary>
    ''' Paged customer query. The optional Name, Contact, Uid and State filters default to null
    ''' strings when omitted.
    ''' </summary>
    Function TmtCustomersGetByFilter(ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, ByVal OwnerId As Long, Optional ByVal Name As String = Nothing, Optional ByVal Contact As String = Nothing, Optional ByVal Uid As String = Nothing, Optional ByVal State As String = Nothing) As List(Of VMT_CUSTOMERS_VO1)

    ''' <summary>
    ''' Count partner of TmtCustomersGetByFilter, with the same optional filters and no paging
    ''' arguments.
    ''' </summary>
    Function TmtCustomersGetCountByFilter(ByVal OwnerId As Long, Optional ByVal Name As String = Nothing, Optional ByVal Contact As String = Nothing, Optional ByVal Uid As String = Nothing, Optional ByVal State As String = Nothing) As Long

#End Region

#Region "TMT_STORES"

    Function TmtStoresGetCList(ByVal CustomerId As Long) As List(Of TMT_STORES_VL)

#End Region

#Region "ITEMS"

    ''' <summary>
    ''' Because of Optional = Nothing, omitting ItemTypeId passes 0 and omitting Price passes 0D. A
    ''' real filter on price zero therefore looks the same as no price filter to an implementation.
    ''' </summary>
    Function TmtItemsGetFilter(ByVal OwnerId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional ByVal Sku As String = Nothing, Optional ByVal Description As String = Nothing, Optional ByVal ItemTypeId As Long = Nothing, Optional ByVal Ean13 As String = Nothing, Optional ByVal Price As Decimal = Nothing, Optional ByVal Deleted As String = Nothing, Optional ByVal Sku2 As String = Nothing) As List(Of VMT_ITEMS_VO2)

    ''' <summary>
    ''' Count partner of TmtItemsGetFilter, with the same optional filters and no Skip, Take or
    ''' SortExpression.
    ''' </summary>
    Function TmtItemsGetCountByFilter(ByVal OwnerId As Long, Optional ByVal Sku As String = Nothing, Optional ByVal Description As String = Nothing, Optional ByVal ItemTypeId As Long = Nothing, Optional ByVal Ean13 As String = Nothing, Optional ByVal Price As Decimal = Nothing, Optional ByVal Deleted As String = Nothing, Optional ByVal Sku2 As String = Nothing) As Long

    ''' <summary>
    ''' Has no paging arguments and accepts fewer filters than TmtItemsGetFilter (no Price, Deleted
    ''' or Sku2). The whole matching list is returned in one call.
    ''' </summary>
    Function TmtItemsGetListVO2(ByVal OwnerId As Long, Optional ByVal Sku As String = Nothing, Optional ByVal Description As String = Nothing, Optional ByVal ItemTypeId As Long = Nothing, Optional ByVal Ean13 As String = Nothing) As List(Of VMT_ITEMS_VO2)

    Function TmtItemTypesGetCList(ByVal OwnerId As Long) As List(Of TMT_ITEM_TYPES_VL)

#End Region

#Region "UOMS"

    Function TinUomsGetCList() As List(Of TIN_UOMS_VL)

    ''' <summary>
    ''' Narrows the UOM list by a type id, while TinUomsGetCList takes no argument.
    ''' </summary>
    Function TinUomsGetCListByTypeId(ByVal TypeId As Long) As List(Of TIN_UOMS_VL)

#End Region

#Region "BOOKING"
    ''' <summary>
    ''' Booking at order level needs a Long StrategyId. SpProcessCreateBooking works on a process id
    ''' instead and takes no strategy.
    ''' </summary>
    Sub CreateBooking(ByVal OutboundOrderId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal StrategyId As Long, ByVal UName As String)

    ''' <summary>
    ''' Counterpart of CreateBooking with the same order, owner and depot keys. It takes no
    ''' strategy.
    ''' </summary>
    Sub DeleteBooking(ByVal OutboundOrderId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal UName As String)

#End Region

#Region "Picking"

    ''' <summary>
    ''' Returns every picking task for a process order without paging. TobPickingTasksVo3GetList is
    ''' the paged variant.
    ''' </summary>
    Function TobPickingTasksVo1GetList(ByVal ProcessOrderId As Long) As List(Of VOB_PICKING_TASKS_VO1)

    Function TobPickingTasksVo3GetList(ByVal ProcessOrderId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String) As List(Of VOB_PICKING_TASKS_VO3)

    ''' <summary>
    ''' Shares its keys with SpProcessPktaskIncVld. This Sub also takes the acting user and returns
    ''' nothing.
    ''' </summary>
    Sub SpProcessPktaskInc(ByVal ProcessId As Long, ByVal PickingTaskRootId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal User As String)

    ''' <summary>
    ''' Takes the same keys as SpProcessPktaskInc, minus the user, and returns a Boolean.
    ''' </summary>
    Function SpProcessPktaskIncVld(ByVal ProcessId As Long, ByVal PickingTaskRootId As Long, ByVal OwnerId As Long, ByVal DepotId As Long) As Boolean

    ''' <summary>
    ''' The picking lines to move are passed together as one string in p_PickingLinesId. As a Sub,
    ''' it reports failure only through exceptions.
    ''' </summary>
    Sub SpPickingTaskSplit(p_OwnerId As Long, p_DepotId As Long, p_ProcessId As Long, p_PickingTaskId As Long, p_PickingLinesId As String, User As String)


    ''' <summary>
    ''' The tasks to merge are passed as one string in p_MergeIds. Unlike the split Sub above, this
    ''' returns a String array.
    ''' </summary>
    Function SpPickingTaskMerge(p_OwnerId As Long, p_DepotId As Long, p_ProcessId As Long, p_PickingTaskId As Long, p_MergeIds As String, User As String) As String()

    Function VobPickingTasksVo3(TpkId As Long) As VOB_PICKING_TASKS_VO3

#End Region

#Region "LOAD "
    ''' <summary>
    ''' TpkId is a String here, while the other picking members take it as Long.
    ''' </summary>
    Sub TaskTobProcessOrdersConfirmCreate(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal TpkId As String, ByVal UName As String)

#End Region

#Region "USED"
    Sub CreateOrderPicking(ByVal OutboundOrderId As Long, ByVal UName As String)

    Sub DeleteOrderPicking(ByVal OutboundOrderId As Long, ByVal UName As String)

#End Region

#Region "TIN_LPNS VIRTUAL ALMACENAMIENTO"
    Function TinLpnsGetByKey(ByVal Key As Long) As TIN_LPNS

    'Modifico el estado del objeto TIN_LPNS
    Function TinLpnsUpdate(ByVal o As TIN_LPNS, ByVal UName As String) As TIN_LPNS

    'Retorna un Objeto VO6 para validar los pk 
    Function VinLpnsVo6GetByCode(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpnCode As String) As VIN_LPNS_VO6

    ''' <summary>
    ''' Links a picking task and an LPN by their Long ids, with the acting user.
    ''' </summary>
    Sub SpOpenLpnPickingTask(ByVal TpkId As Long, ByVal LpnId As Long, ByVal UName As String)

#End Region

#Region "TIN_LPNITEMS"

    'Retorna un registro de inbound lpn items con su lpn.
    Function VinLpnItemsVo1GetById(ByVal Id As Long) As VIN_LPNITEMS_VO1

    ''' <summary>
    ''' Although named Vo2, it returns VIN_LPNITEMS_VO4 rows. EstimatedRowCount is ByRef, so the
    ''' caller must pass a variable, and the implementation can write a row total back into it
    ''' alongside the paged list.
    ''' </summary>
    Function VinLpnItemsVo2GetByCode(ByVal LpnCode As String, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, ByRef EstimatedRowCount As Long) As List(Of VIN_LPNITEMS_VO4)

#End Region

#Region "TIN_LPNS"

    'Retorna un registro de inbound lpns con su tarima
    Function VinLpnsVo3GetById(ByVal Id As Long) As VIN_LPNS_VO3

#End Region

#End Region

#Region "OBJECT TOB_PROCESS_ORDERS"

#Region "TOB_PROCESS_ORDERS VOB"

    Function TobProcessOrdersGetByKey(ByVal ProcessId As Long) As TOB_PROCESS_ORDERS

    ''' <summary>
    ''' Returns an untyped DataTable. The ByRef p_count_rows is a Decimal, unlike the Long counters
    ''' used by the task queries. Omitted Long filters such as ProcessId, OboId and RootId arrive as
    ''' 0.
    ''' </summary>
    Function TobProcessOrdersGetByFilter(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, ByRef p_count_rows As Decimal, Optional ByVal ProcessId As Long = Nothing, Optional ByVal Description As String = Nothing, Optional ByVal OboId As Long = Nothing, Optional ByVal State As String = Nothing, Optional ByVal OboOrder As String = Nothing, Optional ByVal PurchaseOrder As String = Nothing, Optional ByVal RootId As Long = Nothing, Optional p_obo_tracking_number As String = Nothing) As DataTable

    ''' <summary>
    ''' This count member has no DepotId, RootId or tracking-number filter and still takes Skip,
    ''' Take and SortExpression. Its results therefore need not match TobProcessOrdersGetByFilter
    ''' for the same screen.
    ''' </summary>
    Function TobProcessOrdersCountGetByFilter(ByVal OwnerId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional ByVal ProcessId As Long = Nothing, Optional ByVal Description As String = Nothing, Optional ByVal OboId As Long = Nothing, Optional ByVal State As String = Nothing, Optional ByVal OboOrder As String = Nothing, Optional ByVal PurchaseOrder As String = Nothing) As Long

    Function Vob1ProcessOrdersGetById(ByVal ProcessId As Long) As VOB_PROCESS_ORDERS_VO1

    Sub TobProcessOrdersDelete(ByVal Id As Long, ByVal UName As String)

#End Region

#Region "TOB_PICKING_PROCESS"

    Function GetPickingProcessVo2(ByVal ProcessId As Long) As VOB_PICKING_PROCESS_VO2

    Function GetPickingProcessListVo1(ByVal ProcessId As Long) As List(Of VOB_PICKING_PROCESSLINES_VO1)

    Function GetPickingProcessListVo2(ByVal ProcessId As Long) As List(Of VOB_PICKING_PROCESSLINES_VO2)

#End Region

#Region "TOB_PROCESS_ORDERS"

    ''' <summary>
    ''' Validation partner of SpProcessCreateBooking: same process, owner and depot keys, no user,
    ''' and a Boolean result.
    ''' </summary>
    Function SpProcessCreateBookingVld(ByVal ProcessId As Long, ByVal OwnerId As Long, ByVal DepotId As Long) As Boolean
    Sub SpProcessCreateBooking(ByVal ProcessId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal User As String)

    ''' <summary>
    ''' Validation partner of SpProcessDeleteBooking, with the same keys and no user name.
    ''' </summary>
    Function SpProcessDeleteBookingVld(ByVal ProcessId As Long, ByVal OwnerId As Long, ByVal DepotId As Long) As Boolean
    Sub SpProcessDeleteBooking(ByVal ProcessId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal User As String)

    ''' <summary>
    ''' Strategy is Nullable(Of Integer), so "no strategy" can be passed as Nothing. The order-level
    ''' CreateBooking instead takes a plain Long.
    ''' </summary>
    Function SpProcessOrdersVld(ByVal ProcessId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Strategy As System.Nullable(Of Integer)) As Boolean
    Sub SpProcessOrders(ByVal ProcessId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal StrategyId As System.Nullable(Of Integer), ByVal User As String)

    ''' <summary>
    ''' Validation partner of SpDeleteProcessOrders, with the same three keys.
    ''' </summary>
    Function SpDeleteProcessOrdersVld(ByVal ProcessId As Long, ByVal OwnerId As Long, ByVal DepotId As Long) As Boolean
    Sub SpDeleteProcessOrders(ByVal ProcessId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal User As String)

    Sub SpCompleteProcessPck(ByVal ProcessId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal User As String)
    ''' <summary>
    ''' Declared after its action Sub SpCompleteProcessPck. Declaration order in an interface does
    ''' not matter.
    ''' </summary>
    Function SpCompleteProcessPckVld(ByVal ProcessId As Long, ByVal OwnerId As Long, ByVal DepotId As Long) As Boolean

    ''' <summary>
    ''' Takes a view row (VOB_PROCESS_ORDERS_VO1) as input and returns the table entity
    ''' TOB_PROCESS_ORDERS. Callers therefore work with a different type from the one they passed
    ''' in.
    ''' </summary>
    Function TobProcessOrdersUpdCartonize(ByVal o As VOB_PROCESS_ORDERS_VO1, ByVal UName As String) As TOB_PROCESS_ORDERS

    ''' <summary>
    ''' ProcessId is a String here, so several processes can be handled in one priority change. The
    ''' result is a String array.
    ''' </summary>
    Function TobProcessOrderSpProPriorityChange(ByVal ProcessId As String, ByVal Value As Long, ByVal User As String) As String()
    ''' <summary>
    ''' No As clause is given, so under Visual Basic rules the declared result type is Object.
    ''' </summary>
    Function TobProcessOrdersCloseBooking(ByVal ProcessId As Long, ByVal User As String)


#End Region

    Function GetPickingProcessLinesVo3(ByVal PickingLineId As Long, Optional ByVal LpnCode As String = Nothing) As List(Of VOB_PICKING_PROCESSLINES_VO3)

    ''' <summary>
    ''' Also declared without an As clause, so its result is typed Object, and the caller must cast
    ''' any value it uses.
    ''' </summary>
    Function SpDeletePkZoneLine(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal PickingLinesId As Long, ByVal TrackingId As Long, ByVal User As String)

    ''' <summary>
    ''' AllTypes defaults to False, and User, LogType and TaskTypes default to null strings when
    ''' omitted.
    ''' </summary>
    Function TobProcessOrdersGetTaskType(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal SortExpression As String, Optional ByVal User As String = Nothing, Optional ByVal LogType As String = Nothing, Optional ByVal AllTypes As Boolean = False, Optional ByVal TaskTypes As String = Nothing) As List(Of VRP_TMCONNECTED_USERS_VO2)
    ''' <summary>
    ''' Has no As clause, so its result type is Object. SpProUserManyTaskChange does the same for
    ''' several processes passed as one string and returns a String array.
    ''' </summary>
    Function SpProUserTaskChange(ByVal p_OwnerId As Long, ByVal p_DepotId As Long, ByVal p_ProcessOrderId As Long, ByVal p_TaskTypes As String, ByVal p_EnableTasks As String, ByVal p_UserId As Long, ByVal p_UName As String)
#End Region

#Region "PROCESOS FUNCIONES ORIGINALES !"

    ''' <summary>
    ''' Takes several order ids in one string and returns a String array. The multi-process members
    ''' that follow use the same pattern.
    ''' </summary>
    Function SpCreateProcessByOrder(ByVal OrderIds As String, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal User As String) As String()

    ''' <summary>
    ''' Batch form of SpProcessCreateBooking. It adds a Long StrategyId and takes the process ids as
    ''' one string.
    ''' </summary>
    Function SpCreateBookingManyProcess(ByVal ProcessIds As String, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal StrategyId As Long, ByVal User As String) As String()

    ''' <summary>
    ''' Batch form of SpProcessDeleteBooking, with the process ids in one string and a String array
    ''' result.
    ''' </summary>
    Function SpDeleteBookingManyProcess(ByVal ProcessIds As String, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal User As String) As String()

    Function SpProUserManyTaskChange(ByVal p_OwnerId As Long, ByVal p_DepotId As Long, ByVal p_ProcessOrderIds As String, ByVal p_TaskTypes As String, ByVal p_EnableTasks As String, ByVal p_UserId As Long, ByVal p_UName As String) As String()


#End Region


#Region "OBJECT PROCESS_REPLENISH"
    Function ProcessReplenishGetList(PrpOwnerId As Long, PrpDepotId As Long, PrpProcessId As Long, UName As String) As List(Of VOB_PROCESS_REPLENISH_VO1)

    ''' <summary>
    ''' Declared as a Sub despite the GetList name, so it returns no list. Its parameters are the
    ''' same as ProcessReplenishGetList.
    ''' </summary>
    Sub ProcessReplenishFcastTaskGetList(PrpOwnerId As Long, PrpDepotId As Long, PrpProcessId As Long, UName As String)

#End Region

#Region "OBJECT TMT_OBO_PRIORITIES_VL VOB"
#Region "GET ORDERS EDI"
    Function GetProcessOrders_SP_Invoice(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal p_obo_ids As String) As List(Of _SpInvoiceDao)

#End Region

#End Region

#Region "OBJECT TOB_PROCESSORDER_STATES_VL VOB"

    Function TobProcessOrderStatesGetCList() As List(Of TOB_PROCESSORDER_STATES_VL)

#End Region

#Region "OBJECT TOB_PROCESS_ORDERLINES"

    ''' <summary>
    ''' Returns a single process-order line for an order id, not a list.
    ''' </summary>
    Function TobProcessOrderLinesGetProIdByOrderId(ByVal OrderId As Long) As TOB_PROCESS_ORDERLINES

#End Region

#Region "TASKS"
#Region "UPD_USER"
    ''' <summary>
    ''' TaskId is ByRef, so an implementation may overwrite the caller's variable. Pass a local copy
    ''' if the original value must be kept. UserId is Nullable, so Nothing can be passed.
    ''' </summary>
    Sub TmtTasksUpdateUser(ByRef TaskId As Long, ByVal UserId As System.Nullable(Of Long), ByVal UName As String)
    ''' <summary>
    ''' Here TaskId is a ByRef String holding several tasks. As with TmtTasksUpdateUser, the
    ''' caller's variable may be changed by the call.
    ''' </summary>
    Sub TmtTasksUpdateUserAll(ByRef TaskId As String, ByVal UserId As System.Nullable(Of Long), ByVal UName As String)

#End Region

#Region "UPD_STATE"

    ''' <summary>
    ''' TaskId is ByRef here too, and State is untyped text.
    ''' </summary>
    Sub TmtTasksUpdateState(ByRef TaskId As Long, ByVal State As String, ByVal UName As String)

#End Region

#Region "ENABLE"
    ''' <summary>
    ''' Each task action below (Enable, Resume, Pause, Complete, Cancel, PriorityChange) comes as a
    ''' Boolean Vld function taking the task keys and a Sub taking the same keys plus User. Enable,
    ''' Complete and Cancel also have an "All" Sub that takes the ids as a String.
    ''' </summary>
    Function SpTasksEnableVld(ByVal TaskId As Long) As Boolean
    Sub SpTasksEnable(ByVal TaskId As Long, ByVal User As String)
    Sub SpTasksEnableAll(ByVal TaskId As String, ByVal User As String)

#End Region

#Region "RESUME"

    Function SpTasksResumeVld(ByVal TaskId As Long) As Boolean
    Sub SpTasksResume(ByVal TaskId As Long, ByVal User As String)

#End Region

#Region "PAUSE"

    Function SpTasksPauseVld(ByVal TaskId As Long) As Boolean
    Sub SpTasksPause(ByVal TaskId As Long, ByVal User As String)

#End Region

#Region "COMPLETE"

    Function SpTasksCompleteVld(ByVal TaskId As Long) As Boolean
    Sub SpTasksComplete(ByVal TaskId As Long, ByVal User As String)
    Sub SpTasksCompleteAll(ByVal TaskId As String, ByVal User As String)

#End Region

#Region "CANCEL"

    Function SpTasksCancelVld(ByVal TaskId As Long) As Boolean
    Sub SpTasksCancel(ByVal TaskId As Long, ByVal User As String)
    Sub SpTasksCancelAll(ByVal TaskId As String, ByVal User As String)

#End Region

#Region "PRIORITY_CHG"

    ''' <summary>
    ''' The validation gets the same Value that will be passed to SpTasksPriorityChange, so it can
    ''' judge the specific new priority.
    ''' </summary>
    Function SpTasksPriorityChangeVld(ByVal TaskId As Long, ByVal Value As Long) As Boolean
    Sub SpTasksPriorityChange(ByVal TaskId As Long, ByVal Value As Long, ByVal User As String)

#End Region

#Region "CHG_USER"

    ''' <summary>
    ''' Works on a single Long task id. The process-level SpProUserTaskChange has a similar
    ''' parameter list but takes a process order id.
    ''' </summary>
    Sub SpUserTaskChange(ByVal p_OwnerId As Long, ByVal p_DepotId As Long, ByVal p_TaskId As Long, ByVal p_TaskType As String, ByVal p_EnabledTasks As String, ByVal p_UserId As Long, ByVal p_UName As String)

#End Region

#End Region

#Region "OUTBOUNDTASK"
#Region "OUTBOUND_TASK_VO1"

#End Region

#Region "UPD_USER"

#End Region

#End Region



#Region "OBJECT TSC_USERS VOB"

#Region "TSC_USERS VOB"

    Function TscUsersGetList(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of TSC_USERS)

#End Region

#End Region

#Region "OBJECT VOB_OUTBOUND_TASKS"

#Region "VOB_OUTBOUND_TASKS VO1"

    ''' <summary>
    ''' Returns a DataTable paged by CurrentIndex and Range rather than Skip and Take. Each state
    ''' flag is a separate Boolean, and AllState is one of them. The ByRef p_count_rows Long
    ''' receives a count, and TobOutboundTasksGetCountVO1 takes the same filters without paging.
    ''' </summary>
    Function TobOutboundTasksGetListVO1(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal CurrentIndex As Long, ByVal Range As Long, ByVal SortExpression As String, ByVal PackingSlipId As Long, ByVal OrderId As Long, ByVal TaskId As Long, ByVal TaskUserName As String, ByVal AllState As Boolean, ByVal PendingState As Boolean, ByVal ActiveState As Boolean, ByVal PausedState As Boolean, ByVal WPState As Boolean, ByVal CompleteState As Boolean, ByVal CanceledState As Boolean, ByRef p_count_rows As Long) As DataTable

    ''' <summary>
    ''' Uses the same filters and state flags as TobOutboundTasksGetListVO1. Passing identical
    ''' values to both keeps the count and the rows consistent.
    ''' </summary>
    Function TobOutboundTasksGetCountVO1(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal PackingSlipId As Long, ByVal OrderId As Long, ByVal TaskId As Long, ByVal TaskUserName As String, ByVal AllState As Boolean, ByVal PendingState As Boolean, ByVal ActiveState As Boolean, ByVal PausedState As Boolean, ByVal WPState As Boolean, ByVal CompleteState As Boolean, ByVal CanceledState As Boolean) As Long

    Function VobOutboundTasksVo4(ByVal TaskId As Long) As List(Of VOB_OUTBOUND_TASKS_VO4)

#End Region

#End Region

#Region "OBJECT TOB_OUTBOUND_TASKS METODOS GETBY ID + CONDICION"
    Function GetTaskId(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal TaskId As Long) As TOB_OUTBOUND_TASKS

    Function GetTaskState(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal TaskId As Long) As VMT_TASKS_VO1

    Function GetProgresTask(ByVal TaskId As Long) As VOB_OUTBOUND_TASKS_VO1

#End Region

#Region "OBJECT VIN_PACKING_SLIP"

#Region "VIN_PACKING_SLIP VO1"
    ''' <summary>
    ''' VinPackingSlipGetListVo1dt has the same parameters but returns a DataTable instead of typed
    ''' rows. VinPackingSlipCountGetListVo1 is the count partner without paging.
    ''' </summary>
    Function VinPackingSlipGetListVo1(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Id As Long, ByVal OrderTypeId As Long, ByVal OrderId As Long, ByVal PackinSlipDate As Date, ByVal State As String, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, ByVal PurchaseOrder As String, ByVal Document As String, ByVal ProcessId As Long) As List(Of VOB_OUTBOUND_PACKINGSLIP_VO1)
    Function VinPackingSlipGetListVo1dt(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Id As Long, ByVal OrderTypeId As Long, ByVal OrderId As Long, ByVal PackinSlipDate As Date, ByVal State As String, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, ByVal PurchaseOrder As String, ByVal Document As String, ByVal ProcessId As Long) As DataTable

    Function TobOutboundEnabledToClose(ByVal PackingSlip As Long) As Boolean
    ''' <summary>
    ''' Despite "Count" in its name, this returns a Boolean, not a number.
    ''' </summary>
    Function GetUnconfirmedLpnsCount(ByVal PackingSlipId As Long) As Boolean
    ''' <summary>
    ''' Takes several order ids as one string plus platform, traffic control, date and note, and
    ''' returns a String array.
    ''' </summary>
    Function SpCreatePackingSlip(ByVal OrderIds As String, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal PlatformId As Long, ByVal TrafficControlId As Long, ByVal PackingSlipDate As Date, ByVal Note As String, ByVal User As String) As String()

    ''' <summary>
    ''' CloseOutboundOrder is a String flag, not a Boolean, and is passed unchanged to
    ''' SpClosePackingSlip.
    ''' </summary>
    Function SpClosePackingSlipVld(ByVal PackingSlipId As Long, ByVal CloseOutboundOrder As String) As Boolean

    Sub SpClosePackingSlip(ByVal PackingSlipId As Long, ByVal CloseOutboundOrder As String, ByVal UName As String)

    ''' <summary>
    ''' Count partner of VinPackingSlipGetListVo1, with the same filters minus Skip, Take and
    ''' SortExpression.
    ''' </summary>
    Function VinPackingSlipCountGetListVo1(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Id As Long, ByVal OrderTypeId As Long, ByVal OrderId As Long, ByVal PackinSlipDate As Date, ByVal State As String, ByVal PurchaseOrder As String, ByVal Document As String, ByVal ProcessId As Long) As Long

#End Region

#Region "VIN_PACKING_SLIP"

    Function TinPackingSlipGetById(ByVal PackingId As Long) As TIN_PACKING_SLIP
    ''' <summary>
    ''' Returns the updated TIN_PACKING_SLIP, so the caller should continue with the returned
    ''' object.
    ''' </summary>
    Function TinPackingSlipUpdInterface(ByVal o As TIN_PACKING_SLIP, ByVal UName As String) As TIN_PACKING_SLIP
    Sub SpDeletedPackingSlip(ByVal p_PackingSlipId As Long, ByVal p_OwnerId As Long, ByVal p_DepotId As Long, ByVal p_User As String)

    ''' <summary>
    ''' Attaches orders passed as one string in p_OutOrders to an outbound task id. Like
    ''' SpCreatePackingSlip, it takes platform, traffic control, date and note, and returns a String
    ''' array.
    ''' </summary>
    Function SpAddPackingSlips(ByVal p_OutboundTaskId As Long, ByVal p_OutOrders As String, ByVal p_OwnerId As Long, ByVal p_DepotId As Long, ByVal p_PlatformId As Long, ByVal p_TrafficControlId As Long, ByVal p_Date As Date, ByVal p_Note As String, ByVal p_User As String) As String()

    ''' <summary>
    ''' Batch form of closing packing slips: the ids come in one string and no CloseOutboundOrder
    ''' flag is taken.
    ''' </summary>
    Function SpClosePackingSlipList(ByVal p_PackingSlipIds As String, ByVal p_Uname As String) As String()

#End Region

#Region "VOB PACKINGSLIP_FULL"
    ''' <summary>
    ''' Takes a generic List(Of Long) of packing-slip ids, unlike the String id lists used by the
    ''' stored-procedure members.
    ''' </summary>
    Function VobOutPackingSlipFullVo1GetCList(tpsIds As List(Of Long)) As List(Of VOB_OUT_PACKINGSLIP_FULL_VO1_VOD)
#End Region

#End Region

#Region "OBJECT TIN_PACKING_SLIPLINES"

#Region "TIN_PACKING_SLIPLINES"

    ''' <summary>
    ''' Names and return types do not line up. Vo2 returns VIN_PACKING_SLIPLINES_VO1, Vo3 returns
    ''' VIN_OUTBOUND_PSL_LINES_VO3, and Vo4 returns TIN_PACKING_SLIPLINES_VO2, so choose a member by
    ''' its return type.
    ''' </summary>
    Function TinPackingSlipLinesGetListVo2(ByVal PackingSlipId As Long) As List(Of VIN_PACKING_SLIPLINES_VO1)

    Function TinPackingSlipLinesGetListVo3(ByVal PackingSlipId As Long) As List(Of VIN_OUTBOUND_PSL_LINES_VO3)

    Function TinPackingSlipLinesGetListVo4(ByVal PackingSlipId As Long, ByVal OrderId As Long) As List(Of TIN_PACKING_SLIPLINES_VO2)

#End Region

#End Region

#Region "OBJECT VMT_TRAFFIC_CONTROL_VL"

#Region "VMT_TRAFFIC_CONTROL VL"

    Function TmtTrafficControlGetByFilter(Optional ByVal PlantId As Long = Nothing, Optional ByVal Carriers As String = Nothing, Optional ByVal Trucker As String = Nothing, Optional ByVal TrkUid As Long = Nothing, Optional ByVal Plate As String = Nothing, Optional ByVal State As String = Nothing) As List(Of VMT_TRAFFIC_CONTROL_VO1)
    ''' <summary>
    ''' Same filters as TmtTrafficControlGetByFilter plus a required OwnerId. Omitted PlantId and
    ''' TrkUid arrive as 0.
    ''' </summary>
    Function TmtTrafficControlGetByFilterCheckInNull(ByVal OwnerId As Long, Optional ByVal PlantId As Long = Nothing, Optional ByVal Carriers As String = Nothing, Optional ByVal Trucker As String = Nothing, Optional ByVal TrkUid As Long = Nothing, Optional ByVal Plate As String = Nothing, Optional ByVal State As String = Nothing) As List(Of VMT_TRAFFIC_CONTROL_VO1)

    Function TmtCarriersGetCList(ByVal OwnerId As Long, Optional ByVal State As String = Nothing) As List(Of TMT_CARRIERS_VL)

    Function TmtTruckersGetCList(Optional ByVal State As String = Nothing) As List(Of TMT_TRUCKERS_VL)

    Function TmtStateTypes() As List(Of TLY_STATE_TYPES_VL)

    Function TmtGetStatesTruckers() As List(Of TMT_STATE_TYPES_VL)

    Function TmtGetStatesPackingSlip() As List(Of TMT_STATE_TYPES_VL)

#End Region

#End Region

#Region "OBJECT VOB_PICKING_TASKLINES_VO1"
    ''' <summary>
    ''' The Vo1 and Vo6 variants take identical parameters and differ only in the row type returned.
    ''' </summary>
    Function VobPickingTaskLinesVo1(ByVal Id As Long, ByVal Sku As String, Optional ByVal SortExpression As String = Nothing) As List(Of VOB_PICKING_TASKLINES_VO1)
    Function VobPickingTaskLinesVo6(ByVal Id As Long, ByVal Sku As String, Optional ByVal SortExpression As String = Nothing) As List(Of VOB_PICKING_TASKLINES_VO6)

#End Region

#Region "OBJECT VOB_PICKING_TASKLINES"

    ''' <summary>
    ''' Keyed by ProcessId, like its action Sub SpDeletePickingLine. SpDeleteManyPickingLine, by
    ''' contrast, takes picking-line ids in one string.
    ''' </summary>
    Function SpDeletePickingLineVld(ByVal ProcessId As Long) As Boolean
    Sub SpDeletePickingLine(ByVal ProcessId As Long, ByVal User As String)

#End Region

#Region "OBJECT TOB_PICKING_TASKS"
    Function VobPickingTaskVo1GetCListByProcessId(ByVal ProcessId As Long) As List(Of VOB_PICKING_TASKS_VO1)

    Sub SpDeleteManyPickingLine(ByVal TplId As String, ByVal User As String)

#End Region

#Region "CASES"

    Function TmtCasesGetCList() As List(Of TMT_CASES_VL)

    Function TmtCasesGetById(ByVal Id As Long) As TMT_CASES

#End Region

#Region "OBJECT TMT_PRINTERS"

    ''' <summary>
    ''' Returns a single printer for a plant and user. TmtPrintersGetListByUser takes the same
    ''' arguments and returns all matches as a list.
    ''' </summary>
    Function TmtPrintersGetByUser(ByVal PlantId As Long, ByVal UName As String) As TMT_PRINTERS

    Function TmtPrintersGetListByUser(ByVal PlantId As Long, ByVal UName As String) As List(Of TMT_PRINTERS)

#End Region

#Region "COUNTRIES"

    Function TmtCountriesGetCList(Optional ByVal State As String = Nothing) As List(Of TMT_COUNTRIES_VL)

#End Region

#Region "DEPARTMENTS"

    Function TmtDepartmentsGetCList(ByVal CountryId As Long, Optional ByVal State As String = Nothing) As List(Of TMT_DEPARTMENTS_VL)

#End Region

#Region "CITIES"

    Function TmtCitiesGetCitDeoCou(ByVal CityId As Long) As TMT_CIT_DEP_COU
    ''' <summary>
    ''' State defaults to the literal "I" rather than Nothing, so leaving it out still applies that
    ''' filter. DepartmentId defaults to 0.
    ''' </summary>
    Function TmtCitiesGetCList(Optional ByVal DepartmentId As Long = Nothing, Optional ByVal State As String = "I") As List(Of TMT_CITIES_VL)

    ''' <summary>
    ''' Paged by CurrentIndex and Range. TmtCitiesGetCountByFind takes the same filters without
    ''' paging or sorting.
    ''' </summary>
    Function TmtCitiesFind(ByVal CurrentIndex As Long, ByVal Range As Long, Optional ByVal CountryId As Long = Nothing, Optional ByVal DepartmentId As Long = Nothing, Optional ByVal CityId As Long = Nothing, Optional ByVal Name As String = Nothing, Optional ByVal StateCity As String = Nothing, Optional ByVal SortExpression As String = Nothing) As List(Of TMT_CITIES_V01)

    Function TmtCitiesGetCountByFind(Optional ByVal CountryId As Long = Nothing, Optional ByVal DepartmentId As Long = Nothing, Optional ByVal CityId As Long = Nothing, Optional ByVal Name As String = Nothing, Optional ByVal StateCity As String = Nothing) As Long

    Function TmtCitiesGetById(ByVal CityId As Long) As TMT_CITIES

#End Region

#Region "WAYBILLS"

#Region "Vob waybills Vo1/Vo2"

    ''' <summary>
    ''' Omitted WayBillsId, PackingSlipId and CustomerId each arrive as 0.
    ''' </summary>
    Function TobWayBillsGetByFilter(ByVal OwnerId As Long, ByVal DepotId As Long, Optional ByVal WayBillsId As Long = Nothing, Optional ByVal PackingSlipId As Long = Nothing, Optional ByVal CustomerId As Long = Nothing) As List(Of VOB_WAYBILLS_VO1)

    Sub TobWayBillsDelete(ByVal WayBillId As Long, ByVal UName As String)

    Function TobWayBillsEnabledToDeleted(ByVal WayBillId As Long) As Boolean

    ''' <summary>
    ''' Vo2, Vo3 and Vo4 all take an array of waybill ids and differ only in the row type returned.
    ''' </summary>
    Function TobWayBillsVo2(ByVal WayBillsIds As Long()) As List(Of VOB_WAYBILLS_VO2)

    Function TobWayBillsVo3(ByVal WayBillsIds As Long()) As List(Of VOB_WAYBILLS_VO3)

#End Region

#Region "VOB_WAYBILLS_VO4 (GET WAYBILLS POR ID + PAKINGSLIP)"
    Function TobWayBillsVo4(WayBillsIds As Long()) As List(Of VOB_WAYBILLS_VO4)
#End Region

#Region "ELIMINAR PACKINGSLIP MASIVO"
    ''' <summary>
    ''' The mass delete of packing slips takes a single waybill id plus user. The lines mass delete
    ''' uses the same shape.
    ''' </summary>
    Sub TobWayBillsPackingSlipMasiveDelete(ByVal WayBillId As Long, ByVal UName As String)
#End Region

#End Region

#Region "OBJECT VOB_WAYBILLS_LINES"

    Function TobWayBillsLinesVo1(ByVal WayBillId As Long) As List(Of VOB_WAYBILLS_LINES_VO1)

    Function TobWayBillsLinesVo2(ByVal WayBillId As Long) As List(Of VOB_WAYBILLS_LINES_VO2)

    Sub TobWayBillsLinesMasiveDelete(ByVal WayBillId As Long, ByVal UName As String)

#End Region

#Region "OBJECT RPT_OUTBOUNDLINES_PROCESS"

    Function RptOutboundLinesProcessGetList(ByVal ProId As Long) As List(Of RPT_OUTBOUNDLINES_PROCESS_VO1)

#End Region

#Region "OBJECT VOB_PROCESS_ORDERLINES_VO2"

    Function VobProcessOrderLineGetList(ByVal ProId As Long) As List(Of VOB_PROCESS_ORDERLINES_VO2)

#End Region

#Region "OBJECT TMT_GET_RESULTS_VL"

    Function TmtGetResults() As List(Of TMT_GET_RESULTS_VL)

#End Region

#Region "VOB_PROCESS_OUTORDERLINES"

    'Consulta basada en la vista que trae una congregación de pedidos y sus respectivos estados
    Function VobProcessOutOrderVo1GetCList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal ProcessId As Long) As List(Of VOB_PROCESS_OUTORDERLINES_VO2)

#End Region

#Region "OBJECT TMT_OWNERS"

    Function TmtOwnersGetById(ByVal OwnerId As Long) As TMT_OWNERS

#End Region

#Region "DEPOTS"

    Function TmtDepotById(ByVal DepotId As Long) As TMT_DEPOTS

#End Region

#Region "OBJECT VRP_CONNECTED_USERS"

    'Consulta basada en la vista para traer useremail, ultimo tipo de tarea y la ultim atarea 
    Function VrpTmConnectedUsersVo3GetOnlyTerminal(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal SortExpression As String, Optional ByVal User As String = Nothing, Optional ByVal LogType As String = Nothing) As List(Of VRP_TMCONNECTED_USERS_VO3)

    'Consulta basada en la vista para traer useremail, ultimo tipo de tarea y la ultim atarea 
    Function VrpConnectedUsersVo2GetAllUsers(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal SortExpression As String, Optional ByVal User As String = Nothing, Optional ByVal LogType As String = Nothing) As List(Of VRP_CONNECTED_USERS_VO2)

#End Region

#Region "OBJECT TSC_USERS_TASKS_VO1"

    Function VscUsersTaskVo1GetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal TaskTypeCode As String) As List(Of VSC_USERS_TASKS_VO1)

#End Region

#Region "TMT_ITEMSLIST_VALUES"

    Function TmtItemListValuesGetCList(ByVal ItemListId As Long) As List(Of TMT_ITEMSLIST_VALUES_VL)

#End Region

#Region "ITEMS CARACTERISTICAS"

#Region "TMT_SPECS_VL"
    Function TmtItemsSpecList() As List(Of TMT_SPECS_VL)
#End Region

#Region "TMT_ITEM_LISTS"

    Function TmtItemListsGetCList(ByVal OwnerId As Long) As List(Of TMT_ITEM_LISTS_VL)

#End Region

#End Region

#Region "NEW"
#Region "TLY_RACK_POSITIONS"

    'Consulta basada en la vista VLY_RACK_POSITIONS_VO1.

    Function VlyRackPositionsVo1GetByFilter(ByVal DepotId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional ByVal RcpCode As String = Nothing, Optional ByVal RcpState As String = Nothing) As List(Of VLY_RACK_POSITIONS_VO1)

    Function VlyRackPositionsVo1GetCountByFilter(ByVal DepotId As Long, Optional ByVal RcpCode As String = Nothing, Optional ByVal RcpState As String = Nothing) As Long

#End Region

#Region "GET CHARACTERISTIC STATE (tly)"

    Function TlyLocationStatesGetCList() As List(Of TLY_LOCATION_STATES_VL)

    Function LpnStatesGetCList() As List(Of TMT_LPNS_STATES_VL)

#End Region

#Region "TIN_LPNS"

    ''' <summary>
    ''' The Lpn list is paged by CurrentIndex and Range, while the lanes query below uses Skip and
    ''' Take. Both have count partners with the same owner, depot and code filters.
    ''' </summary>
    Function TinLpnsGetByFilter(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal CurrentIndex As Long, ByVal Range As Long, ByVal SortExpression As String, Optional ByVal Code As String = Nothing) As List(Of TIN_LPNS)

    Function TinLpnsGetCountByFilter(ByVal OwnerId As Long, ByVal DepotId As Long, Optional ByVal Code As String = Nothing) As Long

#End Region

#Region "TLY_LANES"

    Function TinLanesGetByFilter(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional ByVal Code As String = Nothing) As List(Of TLY_LANES)

    Function TinLanesGetCountByFilter(ByVal OwnerId As Long, ByVal DepotId As Long, Optional ByVal Code As String = Nothing) As Long

#End Region

#Region "TLY_RACK_POSITIONS"
    'Traer listas de posiciones y alturas de posiciones relacionadas con el deposito y que se encuentran activas

    Function TlyRackPositionsGetByHeights(ByVal OwnerId As Long, ByVal DepotId As Long, Optional ByVal Height As Decimal = Nothing) As List(Of TLY_RACK_POSITIONS_HEIGHT_VL)
#End Region

#Region "OBJECT VOB_PICKING_TASKLINES_VO1"

    ''' <summary>
    ''' EstimatedRowCount is ByRef, so the caller supplies a variable that the implementation can
    ''' fill with a total for the paged rows.
    ''' </summary>
    Function VobPickingTaskLinesVo1ByPickingTaskId(ByVal CurrentIndex As Long, ByVal Range As Long, ByVal SortExpression As String, ByVal TaskId As Long, ByRef EstimatedRowCount As Long) As List(Of VOB_PICKING_TASKLINES_VO1)

#End Region

#Region "SP_PICKING_MANY_LINES"

    ''' <summary>
    ''' The chosen lines travel as one SelectLines string alongside a picking task and an LPN id.
    ''' </summary>
    Sub SpProPickingManyLines(ByVal TpkId As Long, ByVal LpnId As Long, ByVal SelectLines As String, ByVal UName As String)

#End Region

#Region "TLY PLATFORMS TYPES"

    'Traer la lista de area de trafico
    Function TlyTrafficAreasGetList(ByVal DepotId As Long) As List(Of TLY_TRAFFIC_AREAS)

    Function TlyPlatFormsGetListByDepot(ByVal DepotId As Long) As List(Of TLY_PLATFORMS)

#End Region

#Region "TIPO DE PROCESO"

    ''' <summary>
    ''' OwnerId is an Integer here while DepotId is Long. A Long owner id above Integer.MaxValue
    ''' cannot be passed without conversion.
    ''' </summary>
    Function GetListProcessTypes(ByVal OwnerId As Integer, ByVal DepotId As Long) As List(Of VOB_PROCESS_ORDER_TYPES_VO1)
#End Region

#Region "LABELS SERVICE"

#Region "GET LABELS"

#Region "Outbound"

    ''' <summary>
    ''' Each label comes back as one String in a list.
    ''' </summary>
    Function GetOutboundLabels(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal PackingSlipId As Long) As List(Of String)

#Region "GET LABELS PICKING TASK"

    ''' <summary>
    ''' TaskId is a String here, so several tasks can be requested in one call.
    ''' </summary>
    Function GetOutboundTaskPickingLabels(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal TaskId As String) As List(Of String)

#End Region

#Region "GET LABELS PACKING SLIP"

    ''' <summary>
    ''' TpsId is also a String, so packing-slip ids can be sent together.
    ''' </summary>
    Function GetOutboundPackingSlipLabels(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal TpsId As String) As List(Of String)

#End Region

#End Region

#End Region
#End Region

#Region "SP_CREATE_LABELS_BY_REQUEST"

    ''' <summary>
    ''' Takes an Integer process id and no user name, unlike most process-level members.
    ''' </summary>
    Sub SpLabelGeneration(ByVal ProcessId As Integer)

#End Region

#Region "SP_COMPLETE_OUTBOUND_ORDERLINES"

    Sub sp_outbound_complete(ByVal p_tob_id As Long, ByVal p_owner_id As Long, ByVal p_depot_id As Long, ByVal p_username As String)

#End Region

#Region "SP_CARTONIZACION_CXS"

    ''' <summary>
    ''' The cartonization queries share one shape: owner, depot (named DeportId), Skip, Take and
    ''' SortExpression, a ByRef Decimal p_count_rows, and a Long process id, returning a DataTable.
    ''' </summary>
    Function sp_cartonizacion_cxs_vo1(ByVal OwnerId As Long, ByVal DeportId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, ByRef p_count_rows As Decimal, ByVal p_process_id As Long) As System.Data.DataTable
#End Region

#Region "sp_process_crtn_cxs_vo3"

    Function sp_process_crtn_cxs_vo3(ByVal OwnerId As Long, ByVal DeportId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, ByRef p_count_rows As Decimal, ByVal p_process_id As Long) As System.Data.DataTable

    ''' <summary>
    ''' Takes only a process id, with no paging or row count, and returns a DataTable.
    ''' </summary>
    Function GetListCxsVo3(ByVal Pro_Id As Long) As System.Data.DataTable

#End Region

#Region "SP_CARTONIZACION_CXS_CAJAS"

    ''' <summary>
    ''' Adds a p_orders string to the common cartonization shape, narrowing the result to specific
    ''' orders. The saldos variant below has the same parameters.
    ''' </summary>
    Function sp_cartonizacion_cxs_cajas(ByVal OwnerId As Long, ByVal DeportId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, ByRef p_count_rows As Decimal, ByVal p_process_id As Long, ByVal p_orders As String) As System.Data.DataTable
#End Region

#Region "SP_CARTONIZACION_CXS_SALDOS"

    Function sp_cartonizacion_cxs_saldos(ByVal OwnerId As Long, ByVal DeportId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, ByRef p_count_rows As Decimal, ByVal p_process_id As Long, ByVal p_orders As String) As System.Data.DataTable

#End Region

#Region "SP_CARTONIZACION_CXS_IMPRIMIR_CAJAS"

    ''' <summary>
    ''' Takes the selected ids as one String and returns the generated label text as a list of
    ''' strings.
    ''' </summary>
    Function sp_cartonizacion_cxs_imprimir_cajas(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Id As String, ByVal p_username As String) As List(Of String)

#End Region

#Region "SP_CARTONIZACION_CXS_IMPRIMIR_SALDOS"

    Function sp_cartonizacion_cxs_imprimir_saldos(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Id As String, ByVal p_username As String) As List(Of String)
#End Region


#Region "SP_PROCESS_CARTON_CS_FF"

    ''' <summary>
    ''' Both label Subs take an Integer process id and a SortExpression, and neither takes a user
    ''' name.
    ''' </summary>
    Sub sp_labels_crtn_cs_ff(ByVal ProcessId As Integer, ByVal SortExpression As String)

    Sub sp_labels_crtn_cm_ff(ByVal ProcessId As Integer, ByVal SortExpression As String)

#End Region

#Region "GET ORDERS IDS EDI_ADE"

    ''' <summary>
    ''' Returns one String built from the ids in IdsCode and the Invoice value.
    ''' </summary>
    Function GetOrders_Edi_Factura(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal IdsCode As String, ByVal Invoice As String) As String

#End Region

    ''' <summary>
    ''' Same shape as GetOrders_Edi_Factura, but with a String Pro_Id in place of Invoice.
    ''' </summary>
    Function GetOrders_ExportTextFile(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal IdsCode As String, ByVal Pro_Id As String) As String

#End Region


#Region "SP_GENERATE_LABEL_OUTBOUND_DISPATCH"
    ''' <summary>
    ''' The keys to label are passed together in p_keys, and the labels come back as strings.
    ''' </summary>
    Function GetOutboundDispatchLabels(OwnerId As Long, DepotId As Long, p_keys As String, p_username As String) As List(Of String)
#End Region

#Region "TASK_LINES"

    ''' <summary>
    ''' The VO4, VO5 and VO1 task-line queries take the same owner, depot and task id, and differ
    ''' only in the row type returned.
    ''' </summary>
    Function GetListPickingTaskLinesVO4(OwnerId As Long, DepotId As Long, TpkId As Long) As List(Of VOB_PICKING_TASKLINES_VO4)

    Function GetListPickingTaskLinesVO5(OwnerId As Long, DepotId As Long, TpkId As Long) As List(Of VOB_PICKING_TASKLINES_VO5)

    Function GetListPickingTaskLinesVO1(OwnerId As Long, DepotId As Long, TpkId As Long) As List(Of VOB_PICKING_TASKLINES_VO1)

#End Region

#Region "PICKING_LINE_ITEMS"

    Function GetListPickingLineItemsVO1(OwnerId As Long, DepotId As Long, TpkId As Long) As List(Of VOB_PICKINGLINE_ITEMS_VO1)

#End Region

#Region "SP_PROCESS_PICKING_LINE"

    ''' <summary>
    ''' Quantity is Decimal here. sp_process_picking_line2 takes the quantity as Long, so fractional
    ''' amounts can only go through this member.
    ''' </summary>
    Function sp_process_picking_line3(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal p_tpk_id As Long, ByVal p_mai_sku As String, ByVal p_qty As Decimal, ByVal p_username As String) As ProcessPickingLine

    ''' <summary>
    ''' Its quantity is Long, so a fractional quantity must be rounded by the caller before this
    ''' call.
    ''' </summary>
    Function sp_process_picking_line2(ByVal OwnerId As Long, ByVal DeportId As Long, ByVal p_tpk_id As Long, ByVal p_mai_sku As String, ByVal p_qty As Long, ByVal p_username As String) As ProcessPickingLine

    Sub sp_delete_picking_validate(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal p_tpk_id As Long, ByVal p_username As String)

    Function TobPickingTasksVo1GetListByTaskId(ByVal TskId As Long) As List(Of VOB_PICKING_TASKS_VO1)

#End Region

#Region "SP_CLOSE_LPN_PICKINGTASK"

    ''' <summary>
    ''' The location is given as a type string plus a Long id.
    ''' </summary>
    Sub sp_closelpn_pickingtask2(ByVal p_tpk_id As Long, ByVal p_location_type As String, ByVal p_location_id As Long, ByVal p_username As String)

#End Region

    Function TscResourcesByUserList(ByVal UName As String) As List(Of String)

#Region "OBJECT VOB_ORDER_PLANNING"

#Region "VOB_ORDERS_PLANNING_VO1"

    ''' <summary>
    ''' Skip and Take are optional here and default to 0 when omitted.
    ''' </summary>
    Function TobOrderPlanningGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Name As String, ByVal OrderPlanningType As Long, Optional ByVal Skip As Long = Nothing, Optional ByVal Take As Long = Nothing, Optional ByVal SortExpression As String = Nothing) As List(Of VOB_ORDERS_PLANNING_VO1)

    Function TobOrderPlanningGetListCount(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Name As String, ByVal OrderPlanningType As Long) As Long

#End Region

#Region "VOB_ORDERS_PLANNING"

    ''' <summary>
    ''' Returns a Long from the create call. TobOrderPlanningUpdate returns the entity instead.
    ''' </summary>
    Function TobOrderPlanningCreate(ByVal o As TOB_ORDERS_PLANNING, ByVal UName As String) As Long

    Sub TobOrderPlanningDelete(ByVal Id As Long, ByVal UName As String)

    Function TobOrderPlanningUpdate(ByVal o As TOB_ORDERS_PLANNING, ByVal UName As String) As TOB_ORDERS_PLANNING

#End Region

#Region "TOB_ORDER_PLANNING_TYPE"

    Function TobOrderPlanningTypeGetDropDownList() As List(Of DropDownListItem)

#End Region


#Region "VOB_ORDERPLANNING_LINES"

    Function TobOrderPlanningLinesGetList(ByVal OrderPlanningId As Long, Optional ByVal Skip As Long = Nothing, Optional ByVal Take As Long = Nothing, Optional ByVal SortExpression As String = Nothing) As List(Of VOB_ORDERPLANNING_LINES)

    Function TobOrderPlanningLinesGetListCount(ByVal OrderPlanningId As Long) As Long

#End Region

#Region "TOB_ORDERPLANNING_LINES"

    ''' <summary>
    ''' Takes a ProcessOrder string alongside the line entity and the user.
    ''' </summary>
    Sub TobOrderPlanningLinesCreate(ByVal o As TOB_ORDERPLANNING_LINES, ByVal UName As String, ByVal ProcessOrder As String)

    ''' <summary>
    ''' Id is a String, so several planning lines can be deleted in one call.
    ''' </summary>
    Sub TobOrderPlanningLinesDelete(ByVal Id As String, ByVal UName As String)

#End Region

#End Region

#Region "INTERFACETAREA"

    ''' <summary>
    ''' Returns a Long, while TobInterfaceExecuteImportOrders takes Uid as Decimal. Passing the Long
    ''' widens it implicitly without loss.
    ''' </summary>
    Function TobInterfaceOutboundOrdersGetSecuence() As Long

    ''' <summary>
    ''' InsertedRows and ReadRows are ByRef Nullable(Of Integer), so the caller gets two counters
    ''' back. Either may still be Nothing after the call.
    ''' </summary>
    Sub TobInterfaceExecuteImportOrders(ByVal Uid As Decimal, ByVal UName As String, ByRef InsertedRows As System.Nullable(Of Integer), ByRef ReadRows As System.Nullable(Of Integer))

    ''' <summary>
    ''' Takes the same Uid and UName as the import call and returns its loader log rows.
    ''' </summary>
    Function TobInterfaceGetLogImportOrders(ByVal Uid As Decimal, ByVal UName As String) As List(Of VMT_LOADER_LOG_VO1)

#End Region

#Region "SP_QRY_PROCESS_TASKS_RQF_VO1"
    Function sp_process_rqf_vo1(ByVal p_owner_id As Long, ByVal p_depot_id As Long, ByVal p_process_id As Long) As DataTable

#End Region

#Region "SP_QRY_PROCESS_TASKS_VO1"

    ''' <summary>
    ''' Paged by p_skip and p_take, with a ByRef Long p_count_rows for the total. p_rul_qty_function
    ''' is a Long here but a Decimal in sp_audit_picking_tasks.
    ''' </summary>
    Function sp_qry_process_tasks_vo1(ByVal p_owner_id As Long, ByVal p_depot_id As Long, ByVal p_process_id As Long, ByVal p_rul_qty_function As Long, ByRef p_count_rows As Long, ByVal p_sort_expression As String, ByVal p_skip As Long, ByVal p_take As Long) As System.Data.DataTable
#End Region

#Region "SP_QRY_PROCESS_TASK_LINES_VO1"

    ''' <summary>
    ''' Task ids are passed together in p_tpk_ids, with the same paging and ByRef count pattern as
    ''' sp_qry_process_tasks_vo1.
    ''' </summary>
    Function sp_qry_process_tasklines_vo1(ByVal p_owner_id As Long, ByVal p_depot_id As Long, ByVal p_tpk_ids As String, ByRef p_count_rows As Long, ByVal p_sort_expression As String, ByVal p_skip As Long, ByVal p_take As Long) As System.Data.DataTable

#End Region

#Region "SP_AUDIT_PICKING_LINE"


    ''' <summary>
    ''' Returns a ProcessPickingLine, the same type as sp_process_picking_line3, while taking
    ''' several task ids in one string.
    ''' </summary>
    Function sp_audit_picking_tasks(ByVal p_owner_id As Long, ByVal p_depot_id As Long, ByVal p_tpk_ids As String, ByVal p_RUL_QTY_FUNCTION As Decimal, ByVal p_mai_sku As String, ByVal p_qty As Decimal, ByVal p_username As String) As ProcessPickingLine

#End Region

    ''' <summary>
    ''' Returns a single String for a document code, despite the GetList name.
    ''' </summary>
    Function TmtDocumentFilGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Code As String) As String

    Function VrpTmConnectedUsersVo3GetOnlyTerminalDt(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal SortExpression As String, Optional ByVal User As String = Nothing, Optional ByVal LogType As String = Nothing) As DataTable

#Region "OBJECT VOB_PICKING_TASKLINES_LPNS_VO1"

    Function VobPickingTaskLinesLpnsGetList(ByVal Id As Long) As List(Of VOB_PICKING_TASKLINES_LPNS_VO1)

#End Region


#Region "VOB_OUTBOUND_TASKS_VO5"
    Function VobOutboundTasksVo5GetList(ByVal TaskId As Long) As List(Of VOB_OUTBOUND_TASKS_VO5)
#End Region
    ''' <summary>
    ''' Every argument except the codes and user is Nullable, so Nothing can be passed for the order
    ''' id, quantity, owner or depot. The owner and depot are Decimal here, not Long.
    ''' </summary>
    Function sp_create_picking_ufn(ByVal p_OBO_ID As System.Nullable(Of Integer), ByVal p_ITEM_CODE As String, ByVal p_LPN_CODE As String, ByVal p_QTY As System.Nullable(Of Decimal), ByVal p_OWNER_ID As System.Nullable(Of Decimal), ByVal p_DEPOT_ID As System.Nullable(Of Decimal), ByVal p_USER As String) As OutboundLine

    Sub sp_close_outbound_tps(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal p_OBO_ID As Long, ByVal p_username As String)

#Region "GENERAR LABEL ALL ORDER"
    ''' <summary>
    ''' Takes an order, an order line and a Long quantity, and returns one String.
    ''' </summary>
    Function sp_label_outboundorder(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal p_obo_id As Long, ByVal p_ool_id As Long, ByVal p_qty As Long, ByVal p_username As String) As String
#End Region

    ''' <summary>
    ''' p_ordertype_id is Nullable(Of Long) and may be Nothing, while the other ids are required.
    ''' </summary>
    Function sp_group_process_orders(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal p_process_order_type_id As Long, ByVal p_ordertype_id As System.Nullable(Of Long), ByVal p_process_stage_type As String, ByVal p_process_stage_id As Long, ByVal p_username As String) As String
    ''' <summary>
    ''' The task and line ids are Nullable(Of Integer), so either can be omitted by passing Nothing.
    ''' The process id is a required Integer.
    ''' </summary>
    Function sp_label_packinglist(ByVal p_process_id As Integer, ByVal p_tpk_id As System.Nullable(Of Integer), ByVal p_tpl_id As System.Nullable(Of Integer), ByVal p_username As String) As String
End Interface
