''' <summary>
''' What the inbound forms ask of the data layer; ServiceInbound opens a new ContextInbound per call.
''' </summary>
Public Interface IServiceInbound
    ''' <summary>
    ''' Paged with Skip, Take and SortExpression. Unlike the count, PurchaseOrder and Invoice come
    ''' before Skip here and are required, so pass arguments by name when pairing this with
    ''' TibInboundOrdersCountGetList.
    ''' </summary>
    Function TibInboundOrdersGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Order As String, ByVal ProviderId As Long, ByVal State As String, ByVal ServiceDate As Date?, ByVal Id As Long, ByVal PurchaseOrder As String, ByVal Invoice As String, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional ByVal InboundTypeId As Long = 0, Optional ByVal Note As String = Nothing) As List(Of VIB_INBOUND_ORDERS_VO1)
    ''' <summary>
    ''' Gives the total for the list above; pass it the same filters so the total matches the pages.
    ''' </summary>
    Function TibInboundOrdersCountGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Order As String, ByVal ProviderId As Long, ByVal State As String, ByVal ServiceDate As Date?, ByVal Id As Long, Optional ByVal InboundTypeId As Long = 0, Optional ByVal Note As String = Nothing, Optional ByVal PurchaseOrder As String = Nothing, Optional ByVal Invoice As String = Nothing) As Long
    Function TibInboundOrdersGetStates() As List(Of TIB_INBOUNDORDERS_ST)
    ''' <summary>
    ''' Takes the order to copy and the user; returns a Long.
    ''' </summary>
    Function TibInboundOrdersCopy(ByVal InboundOrderId As Long, ByVal User As String) As Long
    Sub TibInboundOrdersDeleted(ByVal Id As Long, ByVal UName As String)
    Function TibInboundOrdersUpdInterface(ByVal Row As DataRow, ByVal UName As String) As TIB_INBOUND_ORDERS
    ''' <summary>
    ''' Lines of one order, paged and sorted like the order list;
    ''' TibInboundOrderLinesGetListVO1Count gives the matching total.
    ''' </summary>
    Function TibInboundOrderLinesGetListVO1(ByVal OrderId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String) As List(Of VIB_INBOUND_ORDERLINES_VO1)
    Function TibInboundOrderLinesGetListVO1Count(ByVal OrderId As Long) As Long
    ''' <summary>
    ''' SpEnabledOrders and SpUnfilledOrders take the same arguments and each returns a String
    ''' array.
    ''' </summary>
    Function SpEnabledOrders(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal OrderId As String, ByVal User As String) As String()
    Function SpUnfilledOrders(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal OrderId As String, ByVal User As String) As String()
    ''' <summary>
    ''' Takes the order, item, quantity and user name, and returns a String.
    ''' </summary>
    Function sp_label_inboundorder(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal p_ibo_id As Long, ByVal p_item_id As Long, ByVal p_qty As Long, ByVal p_username As String) As String
    Function TmtInboundTypesGetCList(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of TMT_INBOUND_TYPES_VL)
    Function TmtProvidersGetList(ByVal OwnerId As Long, ByVal Uid As String, ByVal Name As String) As List(Of VMT_PROVIDERS_VO1)
    Function TmtGetResults() As List(Of TMT_GET_RESULTS_VL)
    ''' <summary>
    ''' The printer is looked up by plant id and user name.
    ''' </summary>
    Function TmtPrintersGetByUser(ByVal PlantId As Long, ByVal UName As String) As TMT_PRINTERS
    Function TscResourcesByUserList(ByVal UName As String) As List(Of String)
End Interface
