''' <summary>ServiceOutbound: picking tasks, LPNs, process orders and tasks.</summary>
Partial Public Class ServiceOutbound

#Region "Picking tasks"
    Public Function TobPickingTasksVo1GetList(ProcessOrderId As Long) As List(Of VOB_PICKING_TASKS_VO1) Implements IServiceOutbound.TobPickingTasksVo1GetList
        Using c As New ContextOutbound
            ' The list is built with ToList inside the Using block so that the query runs before
            ' the context is disposed, and the rows come back ordered by TPK_ID.
            Return c.VOB_PICKING_TASKS_VO1.Where(Function(t) t.TPK_PROCESS_ORDER_ID = ProcessOrderId).OrderBy(Function(t) t.TPK_ID).ToList()
        End Using
    End Function

    Public Function TobPickingTasksVo3GetList(ProcessOrderId As Long, Skip As Long, Take As Long, SortExpression As String) As List(Of VOB_PICKING_TASKS_VO3) Implements IServiceOutbound.TobPickingTasksVo3GetList
        Using c As New ContextOutbound
            ' When no sort expression is given, TPK_ID is used as the default sort. Paging and
            ' sorting are then left to Page over the process-order filter.
            Return Page(c.VOB_PICKING_TASKS_VO3.Where(Function(t) t.TPK_PROCESS_ORDER_ID = ProcessOrderId), Skip, Take, If(String.IsNullOrEmpty(SortExpression), "TPK_ID", SortExpression))
        End Using
    End Function

    Public Sub SpProcessPktaskInc(ProcessId As Long, PickingTaskRootId As Long, OwnerId As Long, DepotId As Long, User As String) Implements IServiceOutbound.SpProcessPktaskInc
        Using c As New ContextOutbound
            ' Each call creates its own p_MSG output parameter. The procedure fills it, and Check
            ' reads it once the call returns.
            Dim Msg = OutText("p_MSG")
            c.PK_OUTBOUND_SP_PROCESS_PKTASK_INC(ProcessId, PickingTaskRootId, OwnerId, DepotId, User, Msg)
            Check(Msg)
        End Using
    End Sub

    Public Function SpProcessPktaskIncVld(ProcessId As Long, PickingTaskRootId As Long, OwnerId As Long, DepotId As Long) As Boolean Implements IServiceOutbound.SpProcessPktaskIncVld
        Using c As New ContextOutbound
            Dim Msg = OutText("p_MSG")
            ' The returned True is fixed. Any rejection from the validation procedure can only
            ' surface through the call itself or through Check, never through the return value.
            c.PK_OUTBOUND_SP_PROCESS_PKTASK_INC_VLD(ProcessId, PickingTaskRootId, OwnerId, DepotId, Msg)
            Check(Msg)
            Return True
        End Using
    End Function

    Public Sub SpPickingTaskSplit(p_OwnerId As Long, p_DepotId As Long, p_ProcessId As Long, p_PickingTaskId As Long, p_PickingLinesId As String, User As String) Implements IServiceOutbound.SpPickingTaskSplit
        Using c As New ContextOutbound
            Dim Msg = OutText("p_MSG")
            c.PK_PICKING_SP_SPLIT_PICKING_TASK(p_OwnerId, p_DepotId, p_ProcessId, p_PickingTaskId, p_PickingLinesId, User, Msg)
            Check(Msg)
        End Using
    End Sub

    Public Function SpPickingTaskMerge(p_OwnerId As Long, p_DepotId As Long, p_ProcessId As Long, p_PickingTaskId As Long, p_MergeIds As String, User As String) As String() Implements IServiceOutbound.SpPickingTaskMerge
        Using c As New ContextOutbound
            ' There are three output parameters, and Counts receives them in the order Msg,
            ' Processed, Skipped. It does not use the order in which the procedure declares them.
            Dim Processed = OutText("p_PROCESSED"), Skipped = OutText("p_SKIPPED"), Msg = OutText("p_MSG")
            c.PK_PICKING_SP_MERGE_PICKING_TASK(p_OwnerId, p_DepotId, p_ProcessId, p_PickingTaskId, p_MergeIds, User, Processed, Skipped, Msg)
            Return Counts(Msg, Processed, Skipped)
        End Using
    End Function

    Public Function VobPickingTasksVo3(TpkId As Long) As VOB_PICKING_TASKS_VO3 Implements IServiceOutbound.VobPickingTasksVo3
        Using c As New ContextOutbound
            Return c.VOB_PICKING_TASKS_VO3.FirstOrDefault(Function(t) t.TPK_ID = TpkId)
        End Using
    End Function

    ''' <summary>Confirms the picking of the tasks (TpkId: their ids, comma separated).</summary>
    Public Sub TaskTobProcessOrdersConfirmCreate(OwnerId As Long, DepotId As Long, TpkId As String, UName As String) Implements IServiceOutbound.TaskTobProcessOrdersConfirmCreate
        Using c As New ContextOutbound
            Dim Msg = OutText("p_MSG")
            ' The ids are converted with CInt, which in VB raises OverflowException when a Long is
            ' outside the Int32 range. TpkId reaches the procedure as the raw comma-separated
            ' text.
            c.PK_PICKING_SP_PROCESS_PICKING_ALL(CInt(OwnerId), CInt(DepotId), TpkId, UName, Msg)
            Check(Msg)
        End Using
    End Sub

    Public Sub CreateOrderPicking(OutboundOrderId As Long, UName As String) Implements IServiceOutbound.CreateOrderPicking
        Using c As New ContextOutbound
            ' This procedure takes no message output, so nothing is checked after it runs.
            c.PK_OUTBOUND_CREATE_ORDER_PICKING(OutboundOrderId, UName)
        End Using
    End Sub

    Public Sub DeleteOrderPicking(OutboundOrderId As Long, UName As String) Implements IServiceOutbound.DeleteOrderPicking
        Using c As New ContextOutbound
            c.PK_OUTBOUND_DELETE_ORDER_PICKING(OutboundOrderId, UName)
        End Using
    End Sub
#End Region

#Region "LPNs"
    Public Function TinLpnsGetByKey(Key As Long) As TIN_LPNS Implements IServiceOutbound.TinLpnsGetByKey
        Using c As New ContextOutbound
            ' Find looks the row up by primary key and returns Nothing when no LPN has that key.
            Return c.TIN_LPNS.Find(Key)
        End Using
    End Function

    Public Function TinLpnsUpdate(o As TIN_LPNS, UName As String) As TIN_LPNS Implements IServiceOutbound.TinLpnsUpdate
        Using c As New ContextOutbound
            ' The stored row is loaded first so that a missing LPN is reported before anything is
            ' written.
            Dim Current = c.TIN_LPNS.Find(o.LPN_ID)
            If Current Is Nothing Then Throw New InvalidOperationException("El LPN " & o.LPN_ID & " no existe.")
            ' SetValues copies every scalar value of o onto the tracked row, including its audit
            ' and version fields. The three lines that follow then overwrite those fields.
            c.Entry(Current).CurrentValues.SetValues(o)
            Current.LPN_MODIFIED_BY = UName
            Current.LPN_MODIFIED_ON = Now
            ' The version is incremented from the value just copied from o, not from the stored
            ' one. If o.LPN_VERSION is 4, the row is saved with 5 whatever the database held.
            Current.LPN_VERSION += 1
            c.SaveChanges()
            Return Current
        End Using
    End Function

    Public Function VinLpnsVo6GetByCode(OwnerId As Long, DepotId As Long, LpnCode As String) As VIN_LPNS_VO6 Implements IServiceOutbound.VinLpnsVo6GetByCode
        Using c As New ContextOutbound
            ' Owner, depot and code must all match. With several matches, FirstOrDefault returns
            ' one without any ordering, and it returns Nothing when none match.
            Return c.VIN_LPNS_VO6.FirstOrDefault(Function(l) l.LPN_OWNER_ID = OwnerId AndAlso l.LPN_DEPOT_ID = DepotId AndAlso l.LPN_CODE = LpnCode)
        End Using
    End Function

    Public Sub SpOpenLpnPickingTask(TpkId As Long, LpnId As Long, UName As String) Implements IServiceOutbound.SpOpenLpnPickingTask
        Using c As New ContextOutbound
            Dim Msg = OutText("p_MSG")
            c.PK_OUTBOUND_SP_OPENLPN_PICKINGTASK(TpkId, LpnId, UName, Msg)
            Check(Msg)
        End Using
    End Sub

    Public Function VinLpnItemsVo1GetById(Id As Long) As VIN_LPNITEMS_VO1 Implements IServiceOutbound.VinLpnItemsVo1GetById
        Using c As New ContextOutbound
            Return c.VIN_LPNITEMS_VO1.FirstOrDefault(Function(i) i.LPI_ID = Id)
        End Using
    End Function

    Public Function VinLpnItemsVo2GetByCode(LpnCode As String, Skip As Long, Take As Long, SortExpression As String, ByRef EstimatedRowCount As Long) As List(Of VIN_LPNITEMS_VO4) Implements IServiceOutbound.VinLpnItemsVo2GetByCode
        Using c As New ContextOutbound
            Dim q = c.VIN_LPNITEMS_VO4.Where(Function(i) i.LPN_CODE = LpnCode)
            ' The count is taken on the filtered query before paging, so it is the total number of
            ' items with that LPN code and not the size of the returned page.
            EstimatedRowCount = q.LongCount()
            ' LPI_ID is the default sort when none is given.
            Return Page(q, Skip, Take, If(String.IsNullOrEmpty(SortExpression), "LPI_ID", SortExpression))
        End Using
    End Function

    Public Function VinLpnsVo3GetById(Id As Long) As VIN_LPNS_VO3 Implements IServiceOutbound.VinLpnsVo3GetById
        Using c As New ContextOutbound
            Return c.VIN_LPNS_VO3.FirstOrDefault(Function(l) l.LPN_ID = Id)
        End Using
    End Function
#End Region

#Region "Process orders"
    Public Function TobProcessOrdersGetByKey(ProcessId As Long) As TOB_PROCESS_ORDERS Implements IServiceOutbound.TobProcessOrdersGetByKey
        Using c As New ContextOutbound
            Return c.TOB_PROCESS_ORDERS.Find(ProcessId)
        End Using
    End Function

    ''' <summary>
    ''' Builds a composable query with no database access. The owner filter is always applied, while
    ''' each other argument narrows the result only when it is non-zero or non-empty.
    ''' </summary>
    Private Shared Function ProcessQuery(c As ContextOutbound, OwnerId As Long, DepotId As Long, ProcessId As Long, Description As String, OboId As Long, State As String, OboOrder As String, PurchaseOrder As String, RootId As Long, TrackingNumber As String) As IQueryable(Of VOB_PROCESS_ORDERS_VO1)
        Dim q = c.VOB_PROCESS_ORDERS_VO1.Where(Function(p) p.PRO_OWNER_ID = OwnerId)
        If DepotId <> 0 Then q = q.Where(Function(p) p.PRO_DEPOT_ID = DepotId)
        If ProcessId <> 0 Then q = q.Where(Function(p) p.PRO_ID = ProcessId)
        ' RootId also chooses between two cases. A non-zero value keeps the children of that root,
        ' and zero keeps only rows whose PRO_ROOT_ID is null, so zero never means "any root".
        If RootId <> 0 Then q = q.Where(Function(p) p.PRO_ROOT_ID = RootId) Else q = q.Where(Function(p) p.PRO_ROOT_ID Is Nothing)
        ' Description is a substring match, while State must match exactly.
        If Not String.IsNullOrEmpty(Description) Then q = q.Where(Function(p) p.PRO_DESCRIPTION.Contains(Description))
        If Not String.IsNullOrEmpty(State) Then q = q.Where(Function(p) p.PRO_STATE = State)
        ' The outbound-order criteria apply only when at least one of them is set. Combined with
        ' each other they are ANDed on a single order.
        If OboId <> 0 OrElse Not String.IsNullOrEmpty(OboOrder) OrElse Not String.IsNullOrEmpty(PurchaseOrder) OrElse Not String.IsNullOrEmpty(TrackingNumber) Then
            Dim Orders = c.TOB_OUTBOUND_ORDERS.AsQueryable()
            If OboId <> 0 Then Orders = Orders.Where(Function(o) o.OBO_ID = OboId)
            If Not String.IsNullOrEmpty(OboOrder) Then Orders = Orders.Where(Function(o) o.OBO_ORDER = OboOrder)
            If Not String.IsNullOrEmpty(PurchaseOrder) Then Orders = Orders.Where(Function(o) o.OBO_PURCHASE_ORDER = PurchaseOrder)
            If Not String.IsNullOrEmpty(TrackingNumber) Then Orders = Orders.Where(Function(o) o.OBO_TRACKING_NUMBER = TrackingNumber)
            ' Ids stays an unexecuted query, so the join between process lines and filtered orders
            ' becomes a subquery of the final SQL. A process matches when any of its lines points
            ' to an order meeting all the order criteria.
            Dim Ids = From l In c.TOB_PROCESS_ORDERLINES Join o In Orders On l.POL_OUTBOUNDORDER_ID Equals o.OBO_ID Select l.POL_PROCESS_ID
            q = q.Where(Function(p) Ids.Contains(p.PRO_ID))
        End If
        Return q
    End Function

    ''' <summary>
    ''' The optional Long parameters default to Nothing, which in VB is 0. Omitting ProcessId, OboId
    ''' or RootId therefore has the effect of passing zero to ProcessQuery, and RootId zero keeps
    ''' only top-level processes.
    ''' </summary>
    Public Function TobProcessOrdersGetByFilter(OwnerId As Long, DepotId As Long, Skip As Long, Take As Long, SortExpression As String, ByRef p_count_rows As Decimal, Optional ProcessId As Long = Nothing, Optional Description As String = Nothing, Optional OboId As Long = Nothing, Optional State As String = Nothing, Optional OboOrder As String = Nothing, Optional PurchaseOrder As String = Nothing, Optional RootId As Long = Nothing, Optional p_obo_tracking_number As String = Nothing) As DataTable Implements IServiceOutbound.TobProcessOrdersGetByFilter
        Using c As New ContextOutbound
            Dim q = ProcessQuery(c, OwnerId, DepotId, ProcessId, Description, OboId, State, OboOrder, PurchaseOrder, RootId, p_obo_tracking_number)
            ' The row count covers the whole filtered query before Skip and Take are applied.
            p_count_rows = q.LongCount()
            ' The newest processes come first by default (PRO_ID DESC). The paged rows are then
            ' turned into a DataTable.
            Return TorreVo.CCLUtilidades.ToDataTable(Page(q, Skip, Take, If(String.IsNullOrEmpty(SortExpression), "PRO_ID DESC", SortExpression)))
        End Using
    End Function

    Public Function TobProcessOrdersCountGetByFilter(OwnerId As Long, Skip As Long, Take As Long, SortExpression As String, Optional ProcessId As Long = Nothing, Optional Description As String = Nothing, Optional OboId As Long = Nothing, Optional State As String = Nothing, Optional OboOrder As String = Nothing, Optional PurchaseOrder As String = Nothing) As Long Implements IServiceOutbound.TobProcessOrdersCountGetByFilter
        Using c As New ContextOutbound
            ' All work is handed to TobProcessOrdersDao on this context. Depot, root and
            ' tracking-number filters are not part of this signature.
            Return New TobProcessOrdersDao(c).CountGetByFilter(OwnerId, Skip, Take, SortExpression, ProcessId, Description, OboId, State, OboOrder, PurchaseOrder)
        End Using
    End Function

    Public Function Vob1ProcessOrdersGetById(ProcessId As Long) As VOB_PROCESS_ORDERS_VO1 Implements IServiceOutbound.Vob1ProcessOrdersGetById
        Using c As New ContextOutbound
            Return c.VOB_PROCESS_ORDERS_VO1.FirstOrDefault(Function(p) p.PRO_ID = ProcessId)
        End Using
    End Function

    Public Sub TobProcessOrdersDelete(Id As Long, UName As String) Implements IServiceOutbound.TobProcessOrdersDelete
        Using c As New ContextOutbound
            Dim Msg = OutText("p_MSG")
            ' The validation procedure runs first. The delete procedure is reached only if Check
            ' returns normally for the validation message, and both calls share the same Msg
            ' parameter.
            c.PK_OUTB_MAIN_SP_DELETE_PROCESS_VLD(Id, Msg)
            Check(Msg)
            c.PK_OUTB_MAIN_SP_DELETE_PROCESS(Id, UName, Msg)
            Check(Msg)
        End Using
    End Sub

    Public Function GetPickingProcessVo2(ProcessId As Long) As VOB_PICKING_PROCESS_VO2 Implements IServiceOutbound.GetPickingProcessVo2
        Using c As New ContextOutbound
            ' This takes the first row for the process without any ordering, and returns Nothing
            ' when the process has none.
            Return c.VOB_PICKING_PROCESS_VO2.FirstOrDefault(Function(p) p.POL_PROCESS_ID = ProcessId)
        End Using
    End Function

    Public Function GetPickingProcessListVo1(ProcessId As Long) As List(Of VOB_PICKING_PROCESSLINES_VO1) Implements IServiceOutbound.GetPickingProcessListVo1
        Using c As New ContextOutbound
            ' Lines are returned in PCL_ID order.
            Return c.VOB_PICKING_PROCESSLINES_VO1.Where(Function(l) l.PCL_PROCESS_ID = ProcessId).OrderBy(Function(l) l.PCL_ID).ToList()
        End Using
    End Function

    Public Function GetPickingProcessListVo2(ProcessId As Long) As List(Of VOB_PICKING_PROCESSLINES_VO2) Implements IServiceOutbound.GetPickingProcessListVo2
        Using c As New ContextOutbound
            Return c.VOB_PICKING_PROCESSLINES_VO2.Where(Function(l) l.PCL_PROCESS_ID = ProcessId).OrderBy(Function(l) l.PCL_ID).ToList()
        End Using
    End Function

    Public Function GetPickingProcessLinesVo3(PickingLineId As Long, Optional LpnCode As String = Nothing) As List(Of VOB_PICKING_PROCESSLINES_VO3) Implements IServiceOutbound.GetPickingProcessLinesVo3
        Using c As New ContextOutbound
            Dim q = c.VOB_PICKING_PROCESSLINES_VO3.Where(Function(l) l.PCL_ID = PickingLineId)
            ' The LPN filter is added only when a code is given. Otherwise every row of the
            ' picking line is returned, sorted by LPN code.
            If Not String.IsNullOrEmpty(LpnCode) Then q = q.Where(Function(l) l.LPN_CODE = LpnCode)
            Return q.OrderBy(Function(l) l.LPN_CODE).ToList()
        End Using
    End Function

    ''' <summary>
    ''' This is the shape of a procedure call for Run: it receives the open context and the p_MSG
    ''' output parameter to fill.
    ''' </summary>
    Private Delegate Sub ProcessCall(c As ContextOutbound, Msg As ObjectParameter)

    ''' <summary>
    ''' Gathers the open-call-check sequence used by the single-message procedures. It opens a
    ''' context, creates p_MSG, runs the body, passes the message to Check, and disposes the context
    ''' even if the body throws.
    ''' </summary>
    Private Shared Sub Run(Body As ProcessCall)
        Using c As New ContextOutbound
            Dim Msg = OutText("p_MSG")
            Body(c, Msg)
            Check(Msg)
        End Using
    End Sub

    Public Function SpProcessCreateBookingVld(ProcessId As Long, OwnerId As Long, DepotId As Long) As Boolean Implements IServiceOutbound.SpProcessCreateBookingVld
        ' The lambda captures the method's arguments. The boolean result is fixed at True, so the
        ' outcome of the check rests on Run and Check.
        Run(Sub(c, m) c.PK_OUTBOUND_SP_PROCESS_CREATE_BOOKING_VLD(ProcessId, OwnerId, DepotId, m))
        Return True
    End Function

    Public Sub SpProcessCreateBooking(ProcessId As Long, OwnerId As Long, DepotId As Long, User As String) Implements IServiceOutbound.SpProcessCreateBooking
        Run(Sub(c, m) c.PK_OUTBOUND_SP_PROCESS_CREATE_BOOKING(ProcessId, OwnerId, DepotId, User, m))
    End Sub

    Public Function SpProcessDeleteBookingVld(ProcessId As Long, OwnerId As Long, DepotId As Long) As Boolean Implements IServiceOutbound.SpProcessDeleteBookingVld
        Run(Sub(c, m) c.PK_OUTBOUND_SP_PROCESS_DELETE_BOOKING_VLD(ProcessId, OwnerId, DepotId, m))
        Return True
    End Function

    Public Sub SpProcessDeleteBooking(ProcessId As Long, OwnerId As Long, DepotId As Long, User As String) Implements IServiceOutbound.SpProcessDeleteBooking
        Run(Sub(c, m) c.PK_OUTBOUND_SP_PROCESS_DELETE_BOOKING(ProcessId, OwnerId, DepotId, User, m))
    End Sub

    Public Function SpProcessOrdersVld(ProcessId As Long, OwnerId As Long, DepotId As Long, Strategy As Integer?) As Boolean Implements IServiceOutbound.SpProcessOrdersVld
        ' Strategy is a nullable Integer and is passed through unchanged, so Nothing reaches the
        ' procedure as a null strategy.
        Run(Sub(c, m) c.PK_PICKING_JOBS_SP_CREATE_PICKING_JOBS_VLD(ProcessId, OwnerId, DepotId, Strategy, m))
        Return True
    End Function

    Public Sub SpProcessOrders(ProcessId As Long, OwnerId As Long, DepotId As Long, StrategyId As Integer?, User As String) Implements IServiceOutbound.SpProcessOrders
        Run(Sub(c, m) c.PK_PICKING_JOBS_SP_CREATE_PICKING_JOBS(ProcessId, OwnerId, DepotId, StrategyId, User, m))
    End Sub

    Public Function SpDeleteProcessOrdersVld(ProcessId As Long, OwnerId As Long, DepotId As Long) As Boolean Implements IServiceOutbound.SpDeleteProcessOrdersVld
        Run(Sub(c, m) c.PK_PICKING_JOBS_SP_DELETE_PICKING_JOBS_VLD(ProcessId, OwnerId, DepotId, m))
        Return True
    End Function

    Public Sub SpDeleteProcessOrders(ProcessId As Long, OwnerId As Long, DepotId As Long, User As String) Implements IServiceOutbound.SpDeleteProcessOrders
        Run(Sub(c, m) c.PK_PICKING_JOBS_SP_DELETE_PICKING_JOBS(ProcessId, OwnerId, DepotId, User, m))
    End Sub

    Public Sub SpCompleteProcessPck(ProcessId As Long, OwnerId As Long, DepotId As Long, User As String) Implements IServiceOutbound.SpCompleteProcessPck
        Run(Sub(c, m) c.PK_PICKING_SP_COMPLETE_PROCESS_PCK(ProcessId, OwnerId, DepotId, User, m))
    End Sub

    Public Function SpCompleteProcessPckVld(ProcessId As Long, OwnerId As Long, DepotId As Long) As Boolean Implements IServiceOutbound.SpCompleteProcessPckVld
        Run(Sub(c, m) c.PK_PICKING_SP_COMPLETE_PROCESS_PCK_VLD(ProcessId, OwnerId, DepotId, m))
        Return True
    End Function

    ''' <summary>Marks the process of the row as cartonized (PRO_CARTONIZE = "Y").</summary>
    Public Function TobProcessOrdersUpdCartonize(o As VOB_PROCESS_ORDERS_VO1, UName As String) As TOB_PROCESS_ORDERS Implements IServiceOutbound.TobProcessOrdersUpdCartonize
        Using c As New ContextOutbound
            ' Only PRO_ID is read from the view row. All other values come from the stored
            ' TOB_PROCESS_ORDERS row.
            Dim p = c.TOB_PROCESS_ORDERS.Find(o.PRO_ID)
            p.PRO_CARTONIZE = "Y"
            p.PRO_MODIFIED_BY = UName
            p.PRO_MODIFIED_ON = Now
            ' Unlike the LPN update, the version here is incremented from the stored value,
            ' because nothing from o is copied onto the row.
            p.PRO_VERSION += 1
            c.SaveChanges()
            Return p
        End Using
    End Function

    Public Function TobProcessOrderSpProPriorityChange(ProcessId As String, Value As Long, User As String) As String() Implements IServiceOutbound.TobProcessOrderSpProPriorityChange
        Using c As New ContextOutbound
            Dim Processed = OutText("p_PROCESSED"), Skipped = OutText("p_SKIPPED"), Msg = OutText("p_MSG")
            ' ProcessId is text and is passed to the procedure as is. The processed and skipped
            ' counts come back through Counts together with the message.
            c.PK_OUTBOUND_SP_PRO_PRIORITY_CHANGE(ProcessId, Value, User, Processed, Skipped, Msg)
            Return Counts(Msg, Processed, Skipped)
        End Using
    End Function

    ''' <summary>
    ''' This function is declared without a return type, so it returns Object, here the boxed True.
    ''' </summary>
    Public Function TobProcessOrdersCloseBooking(ProcessId As Long, User As String) Implements IServiceOutbound.TobProcessOrdersCloseBooking
        Run(Sub(c, m) c.PK_BOOKING_SP_PRO_BOOKING_COMPLETE(ProcessId, User, m))
        Return True
    End Function

    Public Function SpDeletePkZoneLine(OwnerId As Long, DepotId As Long, PickingLinesId As Long, TrackingId As Long, User As String) Implements IServiceOutbound.SpDeletePkZoneLine
        Run(Sub(c, m) c.PK_OUTBOUND_SP_DELETE_PKZONE_LINE(OwnerId, DepotId, PickingLinesId, TrackingId, User, m))
        Return True
    End Function

    ''' <summary>The users of the owner and depot with their task types and how many tasks each holds.</summary>
    Public Function TobProcessOrdersGetTaskType(OwnerId As Long, DepotId As Long, SortExpression As String, Optional User As String = Nothing, Optional LogType As String = Nothing, Optional AllTypes As Boolean = False, Optional TaskTypes As String = Nothing) As List(Of VRP_TMCONNECTED_USERS_VO2) Implements IServiceOutbound.TobProcessOrdersGetTaskType
        Using c As New ContextOutbound
            ' Rows are read with AsNoTracking because they are only returned and never saved
            ' through this context.
            Dim q = c.VRP_TMCONNECTED_USERS_VO2.AsNoTracking.Where(Function(u) u.TTU_OWNER_ID = OwnerId AndAlso u.TTU_DEPOT_ID = DepotId)
            ' The user filter is a substring match on the user name, so "an" keeps every name
            ' containing it.
            If Not String.IsNullOrEmpty(User) Then q = q.Where(Function(u) u.USR_NAME.Contains(User))
            If Not String.IsNullOrEmpty(LogType) Then q = q.Where(Function(u) u.LOG_LOG_TYPE = LogType)
            ' When AllTypes is True, TaskTypes is ignored. Otherwise the list is split on commas
            ' and trimmed, so "A, B" keeps codes A and B, while an empty piece such as in "A,,B"
            ' adds an empty code.
            If Not AllTypes AndAlso Not String.IsNullOrEmpty(TaskTypes) Then
                Dim Types = TaskTypes.Split(","c).Select(Function(s) s.Trim).ToList()
                q = q.Where(Function(u) Types.Contains(u.TTT_CODE))
            End If
            ' Both paging arguments are passed as zero, and USR_NAME is the default sort.
            Return Page(q, 0, 0, If(String.IsNullOrEmpty(SortExpression), "USR_NAME", SortExpression))
        End Using
    End Function

    Public Function SpProUserTaskChange(p_OwnerId As Long, p_DepotId As Long, p_ProcessOrderId As Long, p_TaskTypes As String, p_EnableTasks As String, p_UserId As Long, p_UName As String) Implements IServiceOutbound.SpProUserTaskChange
        ' The procedure takes owner and process ids as text, so they are converted with ToString,
        ' while the depot id stays numeric.
        Run(Sub(c, m) c.PK_OUTBOUND_SP_PRO_USERTASKS_CHANGE(p_OwnerId.ToString, p_DepotId, p_ProcessOrderId.ToString, p_TaskTypes, p_EnableTasks, p_UserId, p_UName, m))
        Return True
    End Function

    Public Function SpCreateProcessByOrder(OrderIds As String, OwnerId As Long, DepotId As Long, User As String) As String() Implements IServiceOutbound.SpCreateProcessByOrder
        Using c As New ContextOutbound
            ' The batch procedures report four outputs: processed, skipped, error counts and the
            ' message. Counts receives them with the message first.
            Dim Processed = OutText("p_PROCESSED"), Skipped = OutText("p_SKIPPED"), Errors = OutText("p_ERROR"), Msg = OutText("p_MSG")
            c.PK_OUTBOUND_SP_CREATE_PROCESS_BY_ORDER(OrderIds, OwnerId, DepotId, User, Processed, Skipped, Errors, Msg)
            Return Counts(Msg, Processed, Skipped, Errors)
        End Using
    End Function

    Public Function SpCreateBookingManyProcess(ProcessIds As String, OwnerId As Long, DepotId As Long, StrategyId As Long, User As String) As String() Implements IServiceOutbound.SpCreateBookingManyProcess
        Using c As New ContextOutbound
            Dim Processed = OutText("p_PROCESSED"), Skipped = OutText("p_SKIPPED"), Errors = OutText("p_ERROR"), Msg = OutText("p_MSG")
            c.PK_BOOKING_SP_CREATE_BOOKING_MANY_PROCESS(ProcessIds, OwnerId, DepotId, StrategyId, User, Processed, Skipped, Errors, Msg)
            Return Counts(Msg, Processed, Skipped, Errors)
        End Using
    End Function

    Public Function SpDeleteBookingManyProcess(ProcessIds As String, OwnerId As Long, DepotId As Long, User As String) As String() Implements IServiceOutbound.SpDeleteBookingManyProcess
        Using c As New ContextOutbound
            Dim Processed = OutText("p_PROCESSED"), Skipped = OutText("p_SKIPPED"), Errors = OutText("p_ERROR"), Msg = OutText("p_MSG")
            c.PK_BOOKING_SP_DELETE_BOOKING_MANY_PROCESS(ProcessIds, OwnerId, DepotId, User, Processed, Skipped, Errors, Msg)
            Return Counts(Msg, Processed, Skipped, Errors)
        End Using
    End Function

    Public Function SpProUserManyTaskChange(p_OwnerId As Long, p_DepotId As Long, p_ProcessOrderIds As String, p_TaskTypes As String, p_EnableTasks As String, p_UserId As Long, p_UName As String) As String() Implements IServiceOutbound.SpProUserManyTaskChange
        Using c As New ContextOutbound
            Dim Processed = OutText("p_PROCESSED"), Skipped = OutText("p_SKIPPED"), Errors = OutText("p_ERROR"), Msg = OutText("p_MSG")
            c.PK_OUTBOUND_SP_PRO_USER_MANYTASKS_CHANGE(p_OwnerId.ToString, p_DepotId, p_ProcessOrderIds, p_TaskTypes, p_EnableTasks, p_UserId, p_UName, Processed, Skipped, Errors, Msg)
            Return Counts(Msg, Processed, Skipped, Errors)
        End Using
    End Function

    Public Function ProcessReplenishGetList(PrpOwnerId As Long, PrpDepotId As Long, PrpProcessId As Long, UName As String) As List(Of VOB_PROCESS_REPLENISH_VO1) Implements IServiceOutbound.ProcessReplenishGetList
        Using c As New ContextOutbound
            Dim GroupId = OutText("p_GROUP_PROCESS_ID"), Msg = OutText("p_MSG")
            ' The simulation writes its rows under a new group id returned in p_GROUP_PROCESS_ID.
            ' The group id is read only after Check has accepted the message.
            c.PK_REPLENISH_SP_REPLENISH_FORECAST_SIMULATE(PrpOwnerId, PrpDepotId, PrpProcessId, UName, GroupId, Msg)
            Check(Msg)
            Dim Group = CLng(GroupId.Value)
            ' Only the rows of this simulation's group are returned, not earlier simulations of
            ' the same process.
            Return c.VOB_PROCESS_REPLENISH_VO1.Where(Function(r) r.PRP_GROUP_PROCESS_ID = Group).ToList()
        End Using
    End Function

    Public Sub ProcessReplenishFcastTaskGetList(PrpOwnerId As Long, PrpDepotId As Long, PrpProcessId As Long, UName As String) Implements IServiceOutbound.ProcessReplenishFcastTaskGetList
        Using c As New ContextOutbound
            Dim GroupId = OutText("p_GROUP_PROCESS_ID"), Msg = OutText("p_MSG")
            ' The simulation runs again to obtain a fresh group. Task creation then uses that
            ' group id, and it is reached only if the first message passes Check.
            c.PK_REPLENISH_SP_REPLENISH_FORECAST_SIMULATE(PrpOwnerId, PrpDepotId, PrpProcessId, UName, GroupId, Msg)
            Check(Msg)
            ' Msg is reused for the second procedure, and its new value is checked on the
            ' following line.
            c.PK_REPLENISH_SP_REPLENISH_FCAST_TASK_CREATE(PrpProcessId, CDec(GroupId.Value), PrpOwnerId, PrpDepotId, UName, Msg)
            Check(Msg)
        End Using
    End Sub

    ''' <summary>The invoice files of every order in the picking processes of the given orders (ids joined by ";").</summary>
    Public Function GetProcessOrders_SP_Invoice(OwnerId As Long, DepotId As Long, p_obo_ids As String) As List(Of _SpInvoiceDao) Implements IServiceOutbound.GetProcessOrders_SP_Invoice
        Using c As New ContextOutbound
            ' The ids may be separated by ";" or ",". Blank pieces are dropped, so "10;11,,12"
            ' gives 10, 11 and 12, and a non-numeric piece makes CLng throw.
            Dim Ids = p_obo_ids.Split(";"c, ","c).Where(Function(s) s.Trim <> "").Select(Function(s) CLng(s)).ToList()
            ' First hop: the distinct processes that contain any of the given orders.
            Dim Processes = c.TOB_PROCESS_ORDERLINES.Where(Function(l) Ids.Contains(l.POL_OUTBOUNDORDER_ID)).Select(Function(l) l.POL_PROCESS_ID).Distinct().ToList()
            ' Second hop: every order in those processes. If order 10 is in process 5, and process
            ' 5 also holds order 11, the result is 10 and 11.
            Dim Orders = c.TOB_PROCESS_ORDERLINES.Where(Function(l) Processes.Contains(l.POL_PROCESS_ID)).Select(Function(l) l.POL_OUTBOUNDORDER_ID).Distinct().ToList()
            ' When no order is found, an empty list is returned without calling the DAO.
            If Orders.Count = 0 Then Return New List(Of _SpInvoiceDao)
            Return New TobOutboundOrdersDao(c).GetOrders_SP_Invoice(OwnerId, DepotId, String.Join(",", Orders))
        End Using
    End Function

    Public Function TobProcessOrderStatesGetCList() As List(Of TOB_PROCESSORDER_STATES_VL) Implements IServiceOutbound.TobProcessOrderStatesGetCList
        Using c As New ContextOutbound
            ' The states are materialized with ToList first. The construction of
            ' TOB_PROCESSORDER_STATES_VL objects then runs in memory instead of being translated
            ' by the query provider, and the ordering by description is kept.
            Return c.TOB_PROCESSORDER_STATES.OrderBy(Function(s) s.POS_DESCRIPTION).ToList() _
                .Select(Function(s) New TOB_PROCESSORDER_STATES_VL With {.POS_CODE = s.POS_CODE, .POS_DESCRIPTION = s.POS_DESCRIPTION}).ToList()
        End Using
    End Function

    Public Function TobProcessOrderLinesGetProIdByOrderId(OrderId As Long) As TOB_PROCESS_ORDERLINES Implements IServiceOutbound.TobProcessOrderLinesGetProIdByOrderId
        Using c As New ContextOutbound
            ' When an order appears in several processes, the line with the highest process id is
            ' returned. The result is Nothing when the order is in none.
            Return c.TOB_PROCESS_ORDERLINES.Where(Function(l) l.POL_OUTBOUNDORDER_ID = OrderId).OrderByDescending(Function(l) l.POL_PROCESS_ID).FirstOrDefault()
        End Using
    End Function
#End Region

#Region "Tasks"
    Public Sub TmtTasksUpdateUser(ByRef TaskId As Long, UserId As Long?, UName As String) Implements IServiceOutbound.TmtTasksUpdateUser
        Using c As New ContextOutbound
            ' Only the assigned user changes. Passing Nothing for UserId clears the assignment,
            ' and no audit field is stamped.
            Dim t = c.TMT_TASKS.Find(TaskId)
            t.TSK_USER_ID = UserId
            c.SaveChanges()
        End Using
    End Sub

    Public Sub TmtTasksUpdateUserAll(ByRef TaskId As String, UserId As Long?, UName As String) Implements IServiceOutbound.TmtTasksUpdateUserAll
        ' VB does not allow a ByRef parameter inside a lambda, so TaskId is copied to a local
        ' before it is captured.
        Dim Ids = TaskId
        ' UserId is narrowed to Integer? for the procedure. A null id stays null, and a value
        ' outside the Int32 range makes CInt throw.
        Run(Sub(c, m) c.PK_MAINTENANCE_SP_USERTASK_CHANGE_ALL(Ids, If(UserId.HasValue, CInt(UserId.Value), New Integer?), UName, m))
    End Sub

    Public Sub TmtTasksUpdateState(ByRef TaskId As Long, State As String, UName As String) Implements IServiceOutbound.TmtTasksUpdateState
        Using c As New ContextOutbound
            Dim t = c.TMT_TASKS.Find(TaskId)
            t.TSK_STATE = State
            ' "AC" sets the enabled date only the first time, so reactivating a task keeps its
            ' original date.
            If State = "AC" AndAlso t.TSK_ENABLED_DATE Is Nothing Then t.TSK_ENABLED_DATE = Now
            ' "CP" and "CA" stamp the end date on every call, so repeating the state change moves
            ' the date forward.
            If State = "CP" OrElse State = "CA" Then t.TSK_END_DATE = Now
            c.SaveChanges()
        End Using
    End Sub

    Public Function SpTasksEnableVld(TaskId As Long) As Boolean Implements IServiceOutbound.SpTasksEnableVld
        Run(Sub(c, m) c.PK_MAINTENANCE_SP_TASKS_ENABLE_VLD(TaskId, m))
        Return True
    End Function

    Public Sub SpTasksEnable(TaskId As Long, User As String) Implements IServiceOutbound.SpTasksEnable
        Run(Sub(c, m) c.PK_MAINTENANCE_SP_TASKS_ENABLE(TaskId, User, m))
    End Sub

    Public Sub SpTasksEnableAll(TaskId As String, User As String) Implements IServiceOutbound.SpTasksEnableAll
        ' The "All" variants take the task ids as one text value and pass it through unchanged.
        Run(Sub(c, m) c.PK_MAINTENANCE_SP_TASKS_ENABLE_ALL(TaskId, User, m))
    End Sub

    Public Function SpTasksResumeVld(TaskId As Long) As Boolean Implements IServiceOutbound.SpTasksResumeVld
        Run(Sub(c, m) c.PK_MAINTENANCE_SP_TASKS_RESUME_VLD(TaskId, m))
        Return True
    End Function

    Public Sub SpTasksResume(TaskId As Long, User As String) Implements IServiceOutbound.SpTasksResume
        Run(Sub(c, m) c.PK_MAINTENANCE_SP_TASKS_RESUME(TaskId, User, m))
    End Sub

    Public Function SpTasksPauseVld(TaskId As Long) As Boolean Implements IServiceOutbound.SpTasksPauseVld
        Run(Sub(c, m) c.PK_MAINTENANCE_SP_TASKS_PAUSE_VLD(TaskId, m))
        Return True
    End Function

    Public Sub SpTasksPause(TaskId As Long, User As String) Implements IServiceOutbound.SpTasksPause
        Run(Sub(c, m) c.PK_MAINTENANCE_SP_TASKS_PAUSE(TaskId, User, m))
    End Sub

    Public Function SpTasksCompleteVld(TaskId As Long) As Boolean Implements IServiceOutbound.SpTasksCompleteVld
        Run(Sub(c, m) c.PK_MAINTENANCE_SP_TASKS_COMPLETE_VLD(TaskId, m))
        Return True
    End Function

    Public Sub SpTasksComplete(TaskId As Long, User As String) Implements IServiceOutbound.SpTasksComplete
        Run(Sub(c, m) c.PK_MAINTENANCE_SP_TASKS_COMPLETE(TaskId, User, m))
    End Sub

    Public Sub SpTasksCompleteAll(TaskId As String, User As String) Implements IServiceOutbound.SpTasksCompleteAll
        Run(Sub(c, m) c.PK_MAINTENANCE_SP_TASKS_COMPLETE_ALL(TaskId, User, m))
    End Sub

    Public Function SpTasksCancelVld(TaskId As Long) As Boolean Implements IServiceOutbound.SpTasksCancelVld
        Run(Sub(c, m) c.PK_MAINTENANCE_SP_TASKS_CANCEL_VLD(TaskId, m))
        Return True
    End Function

    Public Sub SpTasksCancel(TaskId As Long, User As String) Implements IServiceOutbound.SpTasksCancel
        Run(Sub(c, m) c.PK_MAINTENANCE_SP_TASKS_CANCEL(TaskId, User, m))
    End Sub

    Public Sub SpTasksCancelAll(TaskId As String, User As String) Implements IServiceOutbound.SpTasksCancelAll
        Run(Sub(c, m) c.PK_MAINTENANCE_SP_TASKS_CANCEL_ALL(TaskId, User, m))
    End Sub

    Public Function SpTasksPriorityChangeVld(TaskId As Long, Value As Long) As Boolean Implements IServiceOutbound.SpTasksPriorityChangeVld
        Run(Sub(c, m) c.PK_MAINTENANCE_SP_TASKSPRIORITY_CHANGE_VLD(TaskId, Value, m))
        Return True
    End Function

    Public Sub SpTasksPriorityChange(TaskId As Long, Value As Long, User As String) Implements IServiceOutbound.SpTasksPriorityChange
        Run(Sub(c, m) c.PK_MAINTENANCE_SP_TASKSPRIORITY_CHANGE(TaskId, Value, User, m))
    End Sub

    Public Sub SpUserTaskChange(p_OwnerId As Long, p_DepotId As Long, p_TaskId As Long, p_TaskType As String, p_EnabledTasks As String, p_UserId As Long, p_UName As String) Implements IServiceOutbound.SpUserTaskChange
        ' As with the process-level change, the owner and task ids are sent as text and the depot
        ' id stays numeric.
        Run(Sub(c, m) c.PK_MAINTENANCE_SP_USER_TASK_CHANGE(p_OwnerId.ToString, p_DepotId, p_TaskId.ToString, p_TaskType, p_EnabledTasks, p_UserId, p_UName, m))
    End Sub

    ''' <summary>The users who may work in the owner and depot.</summary>
    Public Function TscUsersGetList(OwnerId As Long, DepotId As Long) As List(Of TSC_USERS) Implements IServiceOutbound.TscUsersGetList
        Using c As New ContextOutbound
            ' InDepot and OfOwner stay unexecuted queries and become subqueries of the final
            ' SELECT. Memberships flagged as deleted are excluded.
            Dim InDepot = c.TSC_DEPOT_MEMBERS.Where(Function(m) m.DPM_DEPOT_ID = DepotId AndAlso m.DPM_DELETED = "N").Select(Function(m) m.DPM_MEMBER_ID)
            Dim OfOwner = c.TSC_OWNER_MEMBERS.Where(Function(m) m.OWM_OWNER_ID = OwnerId AndAlso m.OWM_DELETED = "N").Select(Function(m) m.OWM_MEMBER_ID)
            ' A user is listed only when not deleted and holding a live membership in both the
            ' depot and the owner. Someone in the depot whose owner membership is deleted is left
            ' out.
            Return c.TSC_USERS.Where(Function(u) u.USR_DELETED = "N" AndAlso InDepot.Contains(u.USR_ID) AndAlso OfOwner.Contains(u.USR_ID)).OrderBy(Function(u) u.USR_NAME).ToList()
        End Using
    End Function
#End Region

End Class
