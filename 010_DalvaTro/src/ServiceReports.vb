''' <summary>
''' Implements IServiceReports by forwarding each call to a data-access object. Every method opens
''' its own ContextReports in a Using block, builds one DAO on that context, passes its arguments
''' through unchanged, and returns what the DAO returns. No method reads or writes instance state,
''' so calls can come in any order and share nothing. Several DAOs serve more than one method, such
''' as TmtItemsDao, TmtCitiesDao and TlyRackPositionsDao. Lists that are shown in pages have count
''' methods that take the same filters, so a caller can size its pager.
''' </summary>
Public Class ServiceReports
    Implements IServiceReports
    Private VinLpnMaterialTransactionDao As VinLpnMaterialTransactionDao
    Private TinReasonsDao As TinReasonsDao
    ''' <summary>
    ''' The fifteen optional Boolean flags are each False when omitted, and they reach GetListVo1
    ''' positionally in the order declared here. Because they share one type, reordering either
    ''' parameter list still compiles but silently changes which flag the DAO sees. StartDate and
    ''' EndDate arrive as strings and are forwarded unparsed.
    ''' </summary>
    Public Function VinLpnMaterialTransactionVo1GetList(OwnerId As Long, DepotId As Long, LpnCode As String, Sku As String, Reason As String, StartDate As String, EndDate As String, Document As String, Optional ByVal Inbound As Boolean = False, Optional ByVal InitialBalance As Boolean = False, Optional ByVal InputSettings As Boolean = False, Optional ByVal MoveOrder As Boolean = False, Optional ByVal Outbound As Boolean = False, Optional ByVal OutputSettings As Boolean = False, Optional ByVal PricingInbound As Boolean = False, Optional ByVal PricingOutbound As Boolean = False, Optional ByVal Putway As Boolean = False, Optional ByVal Relocate As Boolean = False, Optional ByVal Replenish As Boolean = False, Optional ByVal TransferInput As Boolean = False, Optional ByVal TransferOutput As Boolean = False, Optional ByVal Transit As Boolean = False, Optional ByVal Unsuscribe As Boolean = False) As List(Of VIN_LPN_MATERIAL_TRANSACT_VO2) Implements IServiceReports.VinLpnMaterialTransactionVo1GetList
        Try
            ' The context lives only for this call. Leaving the Using block, whether by Return or
            ' by exception, disposes it, so the caller uses whatever the DAO returned after its
            ' context is gone.
            Using ctx As New ContextReports
                Dim dao As New VinLpnMaterialTransactionDao(ctx)
                ' The DAO gets exactly the caller's values. Nothing is trimmed, defaulted or
                ' validated at this layer.
                Return dao.GetListVo1(OwnerId, DepotId, LpnCode, Sku, Reason, StartDate, EndDate, Document, Inbound, InitialBalance, InputSettings, MoveOrder, Outbound, OutputSettings, PricingInbound, PricingOutbound, Putway, Relocate, Replenish, TransferInput, TransferOutput, Transit, Unsuscribe)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Takes no filters, so each call asks TinReasonsDao for its whole list on a fresh context.
    ''' </summary>
    Public Function TinReasonsGetList() As List(Of TIN_REASONS) Implements IServiceReports.TinReasonsGetList
        Try
            Using ctx As New ContextReports
                Dim dao As New TinReasonsDao(ctx)
                Return dao.GetList()
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' ProcessDate is a non-nullable Date, so a caller cannot express "no date". Whatever date is
    ''' given, including Date.MinValue, goes straight to GetListVO1 with owner and depot.
    ''' </summary>
    Public Function VinLpnContentInventoryGetListVO1(OwnerId As Long, DepotId As Long, ProcessDate As Date) As List(Of VIN_LPN_INVENTORY_CONTENT_VO1) Implements IServiceReports.VinLpnContentInventoryGetListVO1
        Try
            Using context As New ContextReports
                Dim dao As New VinLpnInventoryDao(context)
                Return dao.GetListVO1(OwnerId, DepotId, ProcessDate)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Skip, Take and SortExpression default to Nothing. For the Long parameters that means 0, and
    ''' for the string it means a null reference. A caller that omits paging therefore sends Skip 0
    ''' and Take 0, and the DAO decides what those mean.
    ''' </summary>
    Public Function VinInventoryItemsGetList(OwnerId As Long, DepotId As Long, Sku As String, Sku2 As String, Description As String, Ean13 As String, SlotClassification As String, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VIN_INVENTORY_ITEMS_VO1) Implements IServiceReports.VinInventoryItemsGetList
        Try
            Using context As New ContextReports
                Dim dao As New VinInventoryItemsDao(context)
                ' Filters and paging go through in the order GetList declares them.
                ' VinInventoryItemsGetCountList must receive the same filter values for its total
                ' to match these rows.
                Return dao.GetList(OwnerId, DepotId, Sku, Sku2, Description, Ean13, SlotClassification, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' This count takes the same filters as VinInventoryItemsGetList (Ean13 is the item's EAN-13),
    ''' so it matches the pages of that list.
    ''' </summary>
    Public Function VinInventoryItemsGetCountList(OwnerId As Long, DepotId As Long, Sku As String, Sku2 As String, Description As String, Ean13 As String, SlotClassification As String, Optional Skip As Long = Nothing, Optional Take As Long = Nothing) As Long Implements IServiceReports.VinInventoryItemsGetCountList
        Try
            Using context As New ContextReports
                Dim dao As New VinInventoryItemsDao(context)
                ' Skip and Take are forwarded to CountGetList as well, so the count call receives
                ' the same paging values as the list call it is paired with.
                Return dao.CountGetList(OwnerId, DepotId, Sku, Sku2, Description, Ean13, SlotClassification, Skip, Take)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' All eighteen parameters are required and passed positionally. Nine of them are Long: owner,
    ''' depot, SectionId, LaneId, Column, Height, Depth and the two rack-position ids. Swapping two
    ''' of the Long parameters here would compile and filter on the wrong field.
    ''' </summary>
    Public Function VinInventoryLocationsGetList(OwnerId As Long, DepotId As Long, Sku As String, Sku2 As String, Description As String, SlotClassification As String, Lpn As String, Location As String, SectionId As Long, LaneId As Long, RackPositionCode As String, Column As Long, Height As Long, PairOdd As String, Depth As Long, State As String, RackPositionOwnerId As Long, RackPositonItemId As Long) As List(Of VIN_INVENTORY_LOCATIONS_VO1) Implements IServiceReports.VinInventoryLocationsGetList
        Try
            Using context As New ContextReports
                Dim dao As New VinInventoryLocationsDao(context)
                Return dao.GetList(OwnerId, DepotId, Sku, Sku2, Description, SlotClassification, Lpn, Location, SectionId, LaneId, RackPositionCode, Column, Height, PairOdd, Depth, State, RackPositionOwnerId, RackPositonItemId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' A narrower form of VinInventoryLocationsGetList with the same DAO and row type. It selects
    ''' rows only by owner, depot and the single MaiId, through GetListById.
    ''' </summary>
    Public Function VinInventoryLocationsGetListBySkuId(OwnerId As Long, DepotId As Long, MaiId As Long) As List(Of VIN_INVENTORY_LOCATIONS_VO1) Implements IServiceReports.VinInventoryLocationsGetListBySkuId
        Try
            Using context As New ContextReports
                Dim dao As New VinInventoryLocationsDao(context)
                Return dao.GetListById(OwnerId, DepotId, MaiId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' When omitted, the Booleans arrive as False, TaskTypeId as 0, UserName as a null reference,
    ''' and DateStart and DateEnd as Date.MinValue. A call with only OwnerId and DepotId therefore
    ''' still sends all fourteen values to GetListVo2.
    ''' </summary>
    Public Function TmtTaskUsersVo2GetList(OwnerId As Long, DepotId As Long, Optional TaskTypeId As Long = Nothing, Optional AllState As Boolean = Nothing, Optional PendingState As Boolean = Nothing, Optional ActiveState As Boolean = Nothing, Optional PausedState As Boolean = Nothing, Optional WPState As Boolean = Nothing, Optional CompleteState As Boolean = Nothing, Optional CanceledState As Boolean = Nothing, Optional UserName As String = Nothing, Optional FilterDate As Boolean = Nothing, Optional DateStart As Date = Nothing, Optional DateEnd As Date = Nothing) As List(Of VMT_TASKS_USERS_VO2) Implements IServiceReports.TmtTaskUsersVo2GetList
        Try
            Using context As New ContextReports
                Dim dao As New TmtTaskUsersDao(context)
                Return dao.GetListVo2(OwnerId, DepotId, TaskTypeId, AllState, PendingState, ActiveState, PausedState, WPState, CompleteState, CanceledState, UserName, FilterDate, DateStart, DateEnd)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Takes the same parameters in the same order as TmtTaskUsersVo2GetList, some renamed (UName,
    ''' DateBegin), and uses the same TmtTaskUsersDao. Only the DAO method, GetListVo3, and the row
    ''' type differ.
    ''' </summary>
    Public Function TmtTaskUsersV03GetList(OwnerId As Long, DepotId As Long, Optional TaskTypeId As Long = Nothing, Optional AllState As Boolean = Nothing, Optional PendingState As Boolean = Nothing, Optional ActiveState As Boolean = Nothing, Optional PausedState As Boolean = Nothing, Optional WPState As Boolean = Nothing, Optional CompleteState As Boolean = Nothing, Optional CanceledState As Boolean = Nothing, Optional UName As String = Nothing, Optional FilterDate As Boolean = Nothing, Optional DateBegin As Date = Nothing, Optional DateEnd As Date = Nothing) As List(Of VMT_TASKS_USERS_VO3) Implements IServiceReports.TmtTaskUsersV03GetList
        Try
            Using context As New ContextReports
                Dim dao As New TmtTaskUsersDao(context)
                Return dao.GetListVo3(OwnerId, DepotId, TaskTypeId, AllState, PendingState, ActiveState, PausedState, WPState, CompleteState, CanceledState, UName, FilterDate, DateBegin, DateEnd)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' None of the ten filters is optional, so callers must supply each one. They reach
    ''' VobPackingOrdersDao.GetListVo2 untouched.
    ''' </summary>
    Public Function TobPackingOrdersGetListVo2(OwnerId As Long, DepotId As Long, ProcessId As Long, OutboundOrderId As Long, OutboundOrder As String, PurchaseOrder As String, TaskId As Long, LpnSrcCode As String, LpnDstCode As String, MaiSku As String) As List(Of VOB_PACKING_ORDERS_VO2) Implements IServiceReports.TobPackingOrdersGetListVo2
        Try
            Using context As New ContextReports()
                Dim dao As New VobPackingOrdersDao(context)
                Return dao.GetListVo2(OwnerId, DepotId, ProcessId, OutboundOrderId, OutboundOrder, PurchaseOrder, TaskId, LpnSrcCode, LpnDstCode, MaiSku)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns one Long from the same VobPackingOrdersDao used by TobPackingOrdersGetListVo2. Two
    ''' date filters travel side by side. One is FilterDateInterace with BeginInterfaceDate and
    ''' EndInterfaceDate; the other is FilterDate with DateCloseBegin and DateCloseEnd. When
    ''' omitted, each flag is False and each date is Date.MinValue.
    ''' </summary>
    Public Function TobPackingGetTotalCasesVo1(OwnerId As Long, DepotId As Long, Optional FilterDateInterace As Boolean = Nothing, Optional BeginInterfaceDate As Date = Nothing, Optional EndInterfaceDate As Date = Nothing, Optional OutboundOrderId As Long = Nothing, Optional OutboundOrder As String = Nothing, Optional PurchaseOrder As String = Nothing, Optional LpnCode As String = Nothing, Optional Sku As String = Nothing, Optional FilterDate As Boolean = Nothing, Optional PackingSlip As Long = Nothing, Optional DateCloseBegin As Date = Nothing, Optional DateCloseEnd As Date = Nothing) As Long Implements IServiceReports.TobPackingGetTotalCasesVo1
        Try
            Using content As New ContextReports
                Dim dao As New VobPackingOrdersDao(content)
                ' The line continuations only split the call. The fourteen arguments stay
                ' positional and must keep GetTotalCasesVo1's order.
                Return dao.GetTotalCasesVo1(OwnerId, DepotId, FilterDateInterace, _
                                            BeginInterfaceDate, EndInterfaceDate, _
                                            OutboundOrderId, OutboundOrder, PurchaseOrder, LpnCode, _
                                            Sku, FilterDate, PackingSlip, DateCloseBegin, _
                                            DateCloseEnd)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Being Private, this implementation is reachable only through an IServiceReports reference,
    ''' not through a ServiceReports variable. The same holds for the other Private methods below.
    ''' </summary>
    Private Function TinLpnsStatesGetCList() As List(Of TMT_LPNS_STATES_VL) Implements IServiceReports.TinLpnsStatesGetCList
        Try
            Using context As New ContextReports
                Dim dao As New TinLpnsStates(context)
                ' GetCList runs on a TinLpnsStates instance built on this call's context, like
                ' every other DAO here.
                Return dao.GetCList
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' TmtItemsDao backs five methods in this class: specs, the filtered list, the filtered count,
    ''' slotting classifications and the single item. Each call still builds its own DAO on its own
    ''' context.
    ''' </summary>
    Public Function TmtItemsSpecList() As List(Of TMT_SPECS_VL) Implements IServiceReports.TmtItemsSpecList
        Try
            Using context As New ContextReports
                Dim dao As New TmtItemsDao(context)
                Return dao.GetSpecs
            End Using
        Catch ex As Exception
            ' The bare Throw passes the caught exception on with its original stack trace, so this
            ' Try block adds no handling of its own.
            Throw
        End Try
    End Function
    ''' <summary>
    ''' A paged list whose total comes from TmtItemsGetCountByFilter, which takes the same seven
    ''' filters without Skip, Take or SortExpression. Both calls need identical filter values for
    ''' the total to match the rows. When omitted, Price is 0 (Nothing for Decimal), ItemTypeId is
    ''' 0, and the strings are null.
    ''' </summary>
    Public Function TmtItemsGetByFilter(OwnerId As Long, Skip As Long, Take As Long, SortExpression As String, Optional Sku As String = Nothing, Optional Description As String = Nothing, Optional ItemTypeId As Long = Nothing, Optional Ean13 As String = Nothing, Optional Price As Decimal = Nothing, Optional Deleted As String = Nothing, Optional Sku2 As String = Nothing) As List(Of VMT_ITEMS_VO1) Implements IServiceReports.TmtItemsGetByFilter
        Try
            Using context As New ContextReports
                Dim dao As New TmtItemsDao(context)
                Return dao.GetByFilter(OwnerId, Skip, Take, SortExpression, Sku, Description, ItemTypeId, Ean13, Price, Deleted, Sku2)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Sends GetCountByFilter the exact filter list of TmtItemsGetByFilter, in the same order,
    ''' minus paging and sorting.
    ''' </summary>
    Private Function TmtItemsGetCountByFilter(OwnerId As Long, Optional Sku As String = Nothing, Optional Description As String = Nothing, Optional ItemTypeId As Long = Nothing, Optional Ean13 As String = Nothing, Optional Price As Decimal = Nothing, Optional Deleted As String = Nothing, Optional Sku2 As String = Nothing) As Long Implements IServiceReports.TmtItemsGetCountByFilter
        Try
            Using context As New ContextReports
                Dim dao As New TmtItemsDao(context)
                Return dao.GetCountByFilter(OwnerId, Sku, Description, ItemTypeId, Ean13, Price, Deleted, Sku2)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' A lookup with no parameters, served by the shared TmtItemsDao through
    ''' GetSlottingClassification.
    ''' </summary>
    Private Function TmtItemsSlottingClassification() As List(Of TMT_SLOTTING_CLASSIFICATION_VL) Implements IServiceReports.TmtItemsSlottingClassification
        Try
            Using context As New ContextReports
                Dim dao As New TmtItemsDao(context)
                Return dao.GetSlottingClassification
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Returns one VMT_ITEMS_VO1 rather than a list. What comes back when no item matches OwnerId
    ''' and MaiId is decided by GetByIdVo1.
    ''' </summary>
    Public Function VmtItemsGetById(OwnerId As Long, MaiId As Long) As VMT_ITEMS_VO1 Implements IServiceReports.VmtItemsGetById
        Try
            Using context As New ContextReports
                Dim dao As New TmtItemsDao(context)
                Return dao.GetByIdVo1(OwnerId, MaiId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' State defaults to a null reference and is passed on as is, so omitting it sends Nothing
    ''' rather than any particular state code.
    ''' </summary>
    Private Function TmtItemTypesGetCList(OwnerId As Long, Optional State As String = Nothing) As List(Of TMT_ITEM_TYPES_VL) Implements IServiceReports.TmtItemTypesGetCList
        Try
            Using context As New ContextReports
                Dim dao As New TmtItemTypesDao(context)
                Return dao.GetCList(OwnerId, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Same OwnerId and optional State shape as TmtItemTypesGetCList, but Public and backed by
    ''' TinUomsDao.
    ''' </summary>
    Public Function TinUomsGetCList(OwnerId As Long, Optional State As String = Nothing) As List(Of TIN_UOMS_VL) Implements IServiceReports.TinUomsGetCList
        Try
            Using context As New ContextReports
                Dim dao As New TinUomsDao(context)
                Return dao.GetCList(OwnerId, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Both dates are required Date values and go to TinSummaryInsurancesDao.GetList with owner and
    ''' depot. The same DAO also serves TinInsurancesGetList through GetListByQuery.
    ''' </summary>
    Public Function TinSummaryInsurancesGetList(OwnerId As Long, DepotId As Long, StartDate As Date, EndDate As Date) As List(Of TIN_SUMMARY_INSURANCES) Implements IServiceReports.TinSummaryInsurancesGetList
        Try
            Using context As New ContextReports
                Dim dao As New TinSummaryInsurancesDao(context)
                Return dao.GetList(OwnerId, DepotId, StartDate, EndDate)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Backed by TinSummaryM3Dao. The next method returns the V2 volume rows from
    ''' VinIntentoryHistoryVolumeV2Dao with the identical four arguments.
    ''' </summary>
    Public Function TinSummaryM3GetList(OwnerId As Long, DepotId As Long, StartDate As Date, EndDate As Date) As List(Of VIN_INTENTORY_HISTORY_VOLUME_V1) Implements IServiceReports.TinSummaryM3GetList
        Try
            Using context As New ContextReports
                Dim dao As New TinSummaryM3Dao(context)
                Return dao.GetList(OwnerId, DepotId, StartDate, EndDate)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function VIN_INTENTORY_HISTORY_VOLUME_V2GetList(OwnerId As Long, DepotId As Long, StartDate As Date, EndDate As Date) As List(Of VIN_INTENTORY_HISTORY_VOLUME_V2) Implements IServiceReports.VIN_INTENTORY_HISTORY_VOLUME_V2GetList
        Try
            Using context As New ContextReports
                Dim dao As New VinIntentoryHistoryVolumeV2Dao(context)
                ' Same four arguments in the same order as TinSummaryM3GetList, with a different
                ' DAO and row type.
                Return dao.GetList(OwnerId, DepotId, StartDate, EndDate)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' OrderId and UomId default to 0, and FilterDate defaults to False. Since the DAO receives
    ''' these values rather than missing ones, it cannot tell an omitted id from an explicit 0.
    ''' </summary>
    Public Function VinOutboundOrderBkVo1GetByFilter(OwnerId As Long, DepotId As Long, Optional OrderId As Long = Nothing, Optional UomId As Long = Nothing, Optional Sku As String = Nothing, Optional Description As String = Nothing, Optional FilterDate As Boolean = Nothing, Optional DateBegin As Date = Nothing, Optional DateEnd As Date = Nothing) As List(Of VIN_OUTBOUND_ORDERS_BK_VO1) Implements IServiceReports.VinOutboundOrderBkVo1GetByFilter
        Try
            Using context As New ContextReports
                Dim dao As New VinOutboundOrdersVo1Dao(context)
                Return dao.GetByFilter(OwnerId, DepotId, OrderId, UomId, Sku, Description, FilterDate, DateBegin, DateEnd)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' DepotId is required. State defaults to a null reference and goes through unchanged.
    ''' </summary>
    Public Function TlySectionsGetCList(DepotId As Long, Optional State As String = Nothing) As List(Of TLY_SECTIONS_VL) Implements IServiceReports.TlySectionsGetCList
        Try
            Using context As New ContextReports
                Dim dao As New TlySectionsDao(context)
                Return dao.GetCList(DepotId, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Every parameter is optional; with none given, GetCList receives SectionId 0 and a null
    ''' State.
    ''' </summary>
    Public Function TlyLanesGetCList(Optional SectionId As Long = Nothing, Optional State As String = Nothing) As List(Of TLY_LANES_VL) Implements IServiceReports.TlyLanesGetCList
        Try
            Using context As New ContextReports
                Dim dao As New TlyLanesDao(context)
                Return dao.GetCList(SectionId, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Takes no filter. TlyRackPositionsDao, which serves GetPairOddColumns here, also backs the
    ''' two rack-position methods that follow.
    ''' </summary>
    Public Function TlyRackPositionsGetPairOddColumns() As List(Of TLY_RACK_POSITIONS_COL_VL) Implements IServiceReports.TlyRackPositionsGetPairOddColumns
        Try
            Using context As New ContextReports
                Dim dao As New TlyRackPositionsDao(context)
                Return dao.GetPairOddColumns
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Only DepotId is required. The other seventeen filters default to 0, null or False, so a bare
    ''' call sends AllState False along with every one of the five other state flags False.
    ''' </summary>
    Public Function VlyRackPositionsVo2GetByFilter(DepotId As Long, Optional OwnerId As Long = Nothing, Optional ItemId As Long = Nothing, Optional SectionId As Long = Nothing, Optional LaneId As Long = Nothing, Optional Column As Long = Nothing, Optional Height As Long = Nothing, Optional PairOdd As String = Nothing, Optional Depth As Long = Nothing, Optional LpnCode As String = Nothing, Optional Sku As String = Nothing, Optional Code As String = Nothing, Optional AllState As Boolean = Nothing, Optional DLState As Boolean = Nothing, Optional DOState As Boolean = Nothing, Optional RIState As Boolean = Nothing, Optional REState As Boolean = Nothing, Optional BLState As Boolean = Nothing) As List(Of VLY_RACK_POSITIONS_VO2) Implements IServiceReports.VlyRackPositionsVo2GetByFilter
        Try
            Using context As New ContextReports
                Dim dao As New TlyRackPositionsDao(context)
                Return dao.GetByFilter(DepotId, OwnerId, ItemId, SectionId, LaneId, Column, Height, PairOdd, Depth, LpnCode, Sku, Code, AllState, DLState, DOState, RIState, REState, BLState)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' This method has no Try block, so any exception leaves directly. The Using block still
    ''' disposes the context on the way out, the same outcome the other methods reach through their
    ''' catch and rethrow.
    ''' </summary>
    Public Function VlyRackPositionsVo2GetTotalByState(DepotId As Long, Optional OwnerId As Long = Nothing, Optional ItemId As Long = Nothing, Optional SectionId As Long = Nothing) As List(Of VLY_RACK_POSITIONS_VO3) Implements IServiceReports.VlyRackPositionsVo2GetTotalByState
        Using context As New ContextReports
            Dim dao As New TlyRackPositionsDao(context)
            ' Uses the same DAO as VlyRackPositionsVo2GetByFilter with only its first four
            ' filters, and returns VLY_RACK_POSITIONS_VO3 rows.
            Return dao.GetTotalByState(DepotId, OwnerId, ItemId, SectionId)
        End Using
    End Function
    Public Function TlyLocationStatesGetCList() As List(Of TLY_LOCATION_STATES_VL) Implements IServiceReports.TlyLocationStatesGetCList
        Try
            Using context As New ContextReports
                Dim dao As New TlyLocationStatesDao(context)
                Return dao.GetCList()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Unlike the other lookups, State defaults to the string "I" rather than Nothing, so omitting
    ''' it still sends that value to GetCList. An omitted DepartmentId arrives as 0.
    ''' </summary>
    Public Function TmtCitiesGetCList(Optional DepartmentId As Long = Nothing, Optional State As String = "I") As List(Of TMT_CITIES_VL) Implements IServiceReports.TmtCitiesGetCList
        Try
            Using context As New ContextReports
                Dim Dao As New TmtCitiesDao(context)
                Return Dao.GetCList(DepartmentId, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Paging here uses CurrentIndex and Range rather than Skip and Take. Both are required and are
    ''' passed first to Find, followed by the five filters and SortExpression.
    ''' </summary>
    Public Function TmtCitiesFind(CurrentIndex As Long, Range As Long, Optional CountryId As Long = Nothing, Optional DepartmentId As Long = Nothing, Optional CityId As Long = Nothing, Optional Name As String = Nothing, Optional StateCity As String = Nothing, Optional SortExpression As String = Nothing) As List(Of TMT_CITIES_V01) Implements IServiceReports.TmtCitiesFind
        Try
            Using context As New ContextReports
                Dim dao As New TmtCitiesDao(context)
                Return dao.Find(CurrentIndex, Range, CountryId, DepartmentId, CityId, Name, StateCity, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Counterpart of TmtCitiesFind: FindCount gets the same five filters in the same order,
    ''' without paging or sorting, so the total matches the paged rows.
    ''' </summary>
    Public Function TmtCitiesGetCountByFind(Optional CountryId As Long = Nothing, Optional DepartmentId As Long = Nothing, Optional CityId As Long = Nothing, Optional Name As String = Nothing, Optional StateCity As String = Nothing) As Long Implements IServiceReports.TmtCitiesGetCountByFind
        Try
            Using context As New ContextReports
                Dim dao As New TmtCitiesDao(context)
                Return dao.FindCount(CountryId, DepartmentId, CityId, Name, StateCity)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' One city id goes in and one TMT_CIT_DEP_COU comes out. The DAO method is GetCiDeoCou,
    ''' spelled differently from this method's name.
    ''' </summary>
    Public Function TmtCitiesGetCitDeoCou(CityId As Long) As TMT_CIT_DEP_COU Implements IServiceReports.TmtCitiesGetCitDeoCou
        Try
            Using context As New ContextReports
                Dim dao As New TmtCitiesDao(context)
                Return dao.GetCiDeoCou(CityId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Calls GetByCList on TmtDepartmentsDao with CountryId and an optional State that is null when
    ''' omitted.
    ''' </summary>
    Public Function TmtDepartmentsGetByCountry(CountryId As Long, Optional State As String = Nothing) As List(Of TMT_DEPARTMENTS_VL) Implements IServiceReports.TmtDepartmentsGetByCountry
        Try
            Using context As New ContextReports
                Dim dao As New TmtDepartmentsDao(context)
                Return dao.GetByCList(CountryId, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' State is the only filter, and it is null when omitted.
    ''' </summary>
    Public Function TmtCountriesGetCList(Optional State As String = Nothing) As List(Of TMT_COUNTRIES_VL) Implements IServiceReports.TmtCountriesGetCList
        Try
            Using context As New ContextReports
                Dim dao As New TmtCountriesDao(context)
                Return dao.GetCList(State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Skip, Take and SortExpression are required, while the filters are optional.
    ''' TmtCustomersGetCountByFilter takes the same four filters, in the same order, for the total.
    ''' </summary>
    Public Function TmtCustomersGetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As List(Of VMT_CUSTOMERS_VO1) Implements IServiceReports.TmtCustomersGetByFilter
        Try
            Using context As New ContextReports
                Dim dao As New TmtCustomersDao(context)
                Return dao.GetByFilter(Skip, Take, SortExpression, Name, Contact, Uid, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function TmtCustomersGetCountByFilter(Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As Long Implements IServiceReports.TmtCustomersGetCountByFilter
        Try
            Using context As New ContextReports
                Dim dao As New TmtCustomersDao(context)
                ' Passes the same four filters as TmtCustomersGetByFilter, with no paging or
                ' sorting.
                Return dao.GetCountByFilter(Name, Contact, Uid, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Six optional ids and strings default to 0 or null. The Vo3 method below uses this same
    ''' VobOutboundTasksVo2Dao.
    ''' </summary>
    Public Function VobOutboundTasksVo2ByFilter(OwnerId As Long, DepotId As Long, Optional TaskId As Long = Nothing, Optional OutboundOrderId As Long = Nothing, Optional Purchase As String = Nothing, Optional PackinSlipId As Long = Nothing, Optional CustomerId As Long = Nothing, Optional CityId As Long = Nothing) As List(Of VOB_OUTBOUND_TASKS_VO2) Implements IServiceReports.VobOutboundTasksVo2ByFilter
        Try
            Using context As New ContextReports
                Dim dao As New VobOutboundTasksVo2Dao(context)
                Return dao.GetByFilter(OwnerId, DepotId, TaskId, OutboundOrderId, Purchase, PackinSlipId, CustomerId, CityId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Takes the eight parameters of VobOutboundTasksVo2ByFilter in the same order, then ProcessId,
    ''' FilterDate, DateBegin and DateEnd, and hands all of them to GetByFilter3.
    ''' </summary>
    Public Function VobOutboundTasksVo3ByFilter(OwnerId As Long, DepotId As Long, Optional TaskId As Long = Nothing, Optional OutboundOrderId As Long = Nothing, Optional Purchase As String = Nothing, Optional PackinSlipId As Long = Nothing, Optional CustomerId As Long = Nothing, Optional CityId As Long = Nothing, Optional ProcessId As Long = Nothing, Optional FilterDate As Boolean = Nothing, Optional DateBegin As Date = Nothing, Optional DateEnd As Date = Nothing) As List(Of VOB_OUTBOUND_TASKS_VO3) Implements IServiceReports.VobOutboundTasksVo3ByFilter
        Try
            Using context As New ContextReports
                Dim dao As New VobOutboundTasksVo2Dao(context)
                Return dao.GetByFilter3(OwnerId, DepotId, TaskId, OutboundOrderId, Purchase, PackinSlipId, CustomerId, CityId, ProcessId, FilterDate, DateBegin, DateEnd)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' There is no FilterDate flag here, so DateBegin and DateEnd always reach the DAO, as
    ''' Date.MinValue when omitted.
    ''' </summary>
    Public Function VobIncompleteShipmentsVo1GetByFilter(OwnerId As Long, DepotId As Long, Optional OutboundOrderId As Long = Nothing, Optional Order As String = Nothing, Optional Purchase As String = Nothing, Optional Sku As String = Nothing, Optional DateBegin As Date = Nothing, Optional DateEnd As Date = Nothing) As List(Of VOB_INCOMPLETE_SHIPMENTS_VO1) Implements IServiceReports.VobIncompleteShipmentsVo1GetByFilter
        Try
            Using context As New ContextReports
                Dim dao As New VobIncompleteShipmentsVo1Dao(context)
                Return dao.GetByFilter(OwnerId, DepotId, OutboundOrderId, Order, Purchase, Sku, DateBegin, DateEnd)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Every parameter is optional. When omitted, FindOwner receives DepotId 0 and three null
    ''' strings.
    ''' </summary>
    Public Function TmtOwnersFind(Optional DepotId As Long = Nothing, Optional Uid As String = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing) As List(Of TMT_OWNERS) Implements IServiceReports.TmtOwnersFind
        Try
            Using context As New ContextReports
                Dim dao As New TmtOwnersDao(context)
                Return dao.FindOwner(DepotId, Uid, Name, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Only OwnerId is required, and there is no DepotId. The arguments keep declaration order, so
    ''' the trailing Order string comes last after DateEnd, and lote sits between Description and
    ''' OrderId.
    ''' </summary>
    Public Function VinKardexVo1GetByFilter(OwnerId As Long, Optional Sku As String = Nothing, Optional Sku2 As String = Nothing, Optional Description As String = Nothing, Optional lote As String = Nothing, Optional OrderId As Long = Nothing, Optional Reason As String = Nothing, Optional PackingSlip As Long = Nothing, Optional Classification As String = Nothing, Optional FilterDate As Boolean = Nothing, Optional DateBegin As Date = Nothing, Optional DateEnd As Date = Nothing, Optional Order As String = Nothing) As List(Of VIN_KARDEX_VO1) Implements IServiceReports.VinKardexVo1GetByFilter
        Try
            Using context As New ContextReports
                Dim dao As New VinKardexVo1Dao(context)
                Return dao.GetByFilter(OwnerId, Sku, Sku2, Description, lote, OrderId, Reason, PackingSlip, Classification, FilterDate, DateBegin, DateEnd, Order)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ReasonGetCList() As List(Of TMT_REASON_VL) Implements IServiceReports.ReasonGetCList
        Try
            Using Context As New ContextReports
                Dim Dao As New TmtReasonDao(Context)
                ' The DAO method shares this method's name, ReasonGetCList, on TmtReasonDao.
                Return Dao.ReasonGetCList
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' The list is served by TmtStatesDao through GetTlyStateTypes.
    ''' </summary>
    Public Function TlyStateTypes() As List(Of TLY_STATE_TYPES_VL) Implements IServiceReports.TlyStateTypes
        Try
            Using context As New ContextReports
                Dim dao As New TmtStatesDao(context)
                Return dao.GetTlyStateTypes
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function TmtTypeReferenceGetCList() As List(Of TMT_TYPE_REF_VL) Implements IServiceReports.TmtTypeReferenceGetCList
        Try
            Using context As New ContextReports
                Dim dao As New TmtTypeReferenceDao(context)
                Return dao.GetCList
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' ReportsDao.GetResults is called with no arguments.
    ''' </summary>
    Public Function TmtGetResults() As List(Of TMT_GET_RESULTS_VL) Implements IServiceReports.TmtGetResults
        Try
            Using context As New ContextReports
                Dim dao As New ReportsDao(context)
                Return dao.GetResults
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' DateBegin, DateEnd and TxtOderId are Nullable. Unlike the Date and Long filters elsewhere in
    ''' this class, a caller can send Nothing as a real absence rather than Date.MinValue or 0, and
    ''' those nulls reach GetByFilter unchanged. Only FilterDate is optional, defaulting to False.
    ''' </summary>
    Public Function VinLpnBookingGetByFilter(OwnerId As Long, DepotId As Long, LpnCode As String, Sku As String, TypeReference As String, Reference As String, DateBegin As Nullable(Of Date), DateEnd As Nullable(Of Date), TxtOderId As Nullable(Of Long), TxtTrackingNum As String, Optional FilterDate As Boolean = False) As List(Of VIN_LPN_BOOKINGS_VO3) Implements IServiceReports.VinLpnBookingGetByFilter
        Try
            Using context As New ContextReports
                Dim dao As New VinLpnBookingDao(context)
                Return dao.GetByFilter(OwnerId, DepotId, LpnCode, Sku, TypeReference, Reference, DateBegin, DateEnd, TxtOderId, TxtTrackingNum, FilterDate)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function TmtTaskTypesGetCList() As List(Of TMT_TASK_TYPES_VL) Implements IServiceReports.TmtTaskTypesGetCList
        Try
            Using context As New ContextReports
                Dim dao As New TmtTaskTypeDao(context)
                Return dao.GetCList
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Carriers are filtered by OwnerId alone.
    ''' </summary>
    Public Function TmtCarriersGetCList(OwnerId As Long) As List(Of TMT_CARRIERS_VL) Implements IServiceReports.TmtCarriersGetCList
        Try
            Using Context As New ContextReports
                Dim Dao As New TmtCarriersDao(Context)
                Return Dao.GetCList(OwnerId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Sends ten arguments to GetList on VobDeliveryOrdersVo1Dao. When omitted, the ids are 0, the
    ''' strings null, FilterDate False and both dates Date.MinValue.
    ''' </summary>
    Public Function VobDeliveryOrdersVo1GetCList(OwnerId As Long, DepotId As Long, Optional OrderId As Long = Nothing, Optional Order As String = Nothing, Optional PurchaseOrder As String = Nothing, Optional PackingSlipId As Long = Nothing, Optional CarrierId As Long = Nothing, Optional FilterDate As Boolean = Nothing, Optional StartDate As Date = Nothing, Optional EndDate As Date = Nothing) As List(Of VOB_DELIVERY_ORDERS_VO1) Implements IServiceReports.VobDeliveryOrdersVo1GetCList
        Try
            Using context As New ContextReports
                Dim dao As New VobDeliveryOrdersVo1Dao(context)
                Return dao.GetList(OwnerId, DepotId, OrderId, Order, PurchaseOrder, PackingSlipId, CarrierId, FilterDate, StartDate, EndDate)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Declared to return Object, so callers get no compile-time element type and must cast to
    ''' whatever GetListByQuery produces. It shares TinSummaryInsurancesDao with
    ''' TinSummaryInsurancesGetList. DateTime is the same type as Visual Basic's Date.
    ''' </summary>
    Public Function TinInsurancesGetList(OwnerId As Long, DepotId As Long, StartDate As DateTime, EndDate As DateTime) As Object Implements IServiceReports.TinInsurancesGetList
        Try
            Using context As New ContextReports
                Dim dao As New TinSummaryInsurancesDao(context)
                Return dao.GetListByQuery(OwnerId, DepotId, StartDate, EndDate)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Uses VinOutboundOrdersVo1Dao, the same DAO behind VinOutboundOrderBkVo1GetByFilter. Sku,
    ''' ProcessId and ProcessDescription are required, while FilterDate and the date range are
    ''' optional.
    ''' </summary>
    Public Function RPT_OUTBOUNDLINES_PROCESS_VO1GetByFilter(OwnerId As Long, DepotId As Long, Sku As String, ProcessId As Long, ProcessDescription As String, Optional FilterDate As Boolean = Nothing, Optional DateBegin As Date = Nothing, Optional DateEnd As Date = Nothing) As List(Of RPT_OUTBOUNDLINES_PROCESS_VO1) Implements IServiceReports.RPT_OUTBOUNDLINES_PROCESS_VO1GetByFilter
        Try
            Using context As New ContextReports
                Dim dao As New VinOutboundOrdersVo1Dao(context)
                Return dao.RPT_OUTBOUNDLINES_PROCESS_VO1GetByFilter(OwnerId, DepotId, Sku, ProcessId, ProcessDescription, FilterDate, DateBegin, DateEnd)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
