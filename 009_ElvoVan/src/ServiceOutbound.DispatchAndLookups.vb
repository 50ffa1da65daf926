''' <summary>ServiceOutbound: outbound tasks, packing slips, traffic control, lookups, cities, waybills
''' and the views the reports read.</summary>
Partial Public Class ServiceOutbound

#Region "Outbound tasks"
    ''' <summary>
    ''' The list and the count share these filters. Owner and depot always apply, each id only when
    ''' it is non-zero, and the user name as a substring only when given. With AllState False, the
    ''' flags choose the state codes: PendingState and ActiveState give PE and AC. With no flag set,
    ''' the list is empty and no task matches.
    ''' </summary>
    Private Shared Function OutboundTasksQuery(c As ContextOutbound, OwnerId As Long, DepotId As Long, PackingSlipId As Long, OrderId As Long, TaskId As Long, TaskUserName As String, AllState As Boolean, PendingState As Boolean, ActiveState As Boolean, PausedState As Boolean, WPState As Boolean, CompleteState As Boolean, CanceledState As Boolean) As IQueryable(Of VOB_OUTBOUND_TASKS_VO1)
        Dim q = c.VOB_OUTBOUND_TASKS_VO1.Where(Function(t) t.TSK_OWNER_ID = OwnerId AndAlso t.TSK_DEPOT_ID = DepotId)
        If PackingSlipId <> 0 Then q = q.Where(Function(t) t.TPS_ID = PackingSlipId)
        If OrderId <> 0 Then q = q.Where(Function(t) t.OBO_ID = OrderId)
        If TaskId <> 0 Then q = q.Where(Function(t) t.TSK_ID = TaskId)
        If Not String.IsNullOrEmpty(TaskUserName) Then q = q.Where(Function(t) t.USR_NAME.Contains(TaskUserName))
        If Not AllState Then
            Dim States As New List(Of String)
            If PendingState Then States.Add("PE")
            If ActiveState Then States.Add("AC")
            If PausedState Then States.Add("PS")
            If WPState Then States.Add("WP")
            If CompleteState Then States.Add("CP")
            If CanceledState Then States.Add("CA")
            ' The local list is captured in the lambda, and its Contains becomes a set test in the
            ' database query.
            q = q.Where(Function(t) States.Contains(t.TSK_STATE))
        End If
        Return q
    End Function

    Public Function TobOutboundTasksGetListVO1(OwnerId As Long, DepotId As Long, CurrentIndex As Long, Range As Long, SortExpression As String, PackingSlipId As Long, OrderId As Long, TaskId As Long, TaskUserName As String, AllState As Boolean, PendingState As Boolean, ActiveState As Boolean, PausedState As Boolean, WPState As Boolean, CompleteState As Boolean, CanceledState As Boolean, ByRef p_count_rows As Long) As DataTable Implements IServiceOutbound.TobOutboundTasksGetListVO1
        Using c As New ContextOutbound
            Dim q = OutboundTasksQuery(c, OwnerId, DepotId, PackingSlipId, OrderId, TaskId, TaskUserName, AllState, PendingState, ActiveState, PausedState, WPState, CompleteState, CanceledState)
            ' The total is taken over the whole filtered query before paging, so p_count_rows is
            ' the full match count, not the page size.
            p_count_rows = q.LongCount()
            ' An empty sort falls back to TSK_ID DESC, and the page of rows is returned as a
            ' DataTable.
            Return TorreVo.CCLUtilidades.ToDataTable(Page(q, CurrentIndex, Range, If(String.IsNullOrEmpty(SortExpression), "TSK_ID DESC", SortExpression)))
        End Using
    End Function

    Public Function TobOutboundTasksGetCountVO1(OwnerId As Long, DepotId As Long, PackingSlipId As Long, OrderId As Long, TaskId As Long, TaskUserName As String, AllState As Boolean, PendingState As Boolean, ActiveState As Boolean, PausedState As Boolean, WPState As Boolean, CompleteState As Boolean, CanceledState As Boolean) As Long Implements IServiceOutbound.TobOutboundTasksGetCountVO1
        Using c As New ContextOutbound
            ' This uses the same builder as TobOutboundTasksGetListVO1, so for the same filters
            ' this count equals that list's p_count_rows.
            Return OutboundTasksQuery(c, OwnerId, DepotId, PackingSlipId, OrderId, TaskId, TaskUserName, AllState, PendingState, ActiveState, PausedState, WPState, CompleteState, CanceledState).LongCount()
        End Using
    End Function

    Public Function VobOutboundTasksVo4(TaskId As Long) As List(Of VOB_OUTBOUND_TASKS_VO4) Implements IServiceOutbound.VobOutboundTasksVo4
        Using c As New ContextOutbound
            ' Returns the task's rows ordered by LPN_CODE, or an empty list for an unknown task.
            Return c.VOB_OUTBOUND_TASKS_VO4.Where(Function(t) t.TSK_ID = TaskId).OrderBy(Function(t) t.LPN_CODE).ToList()
        End Using
    End Function

    Public Function GetTaskId(OwnerId As Long, DepotId As Long, TaskId As Long) As TOB_OUTBOUND_TASKS Implements IServiceOutbound.GetTaskId
        Using c As New ContextOutbound
            ' Matches on TOB_TASK_ID alone and gives Nothing when no row matches.
            Return c.TOB_OUTBOUND_TASKS.FirstOrDefault(Function(t) t.TOB_TASK_ID = TaskId)
        End Using
    End Function

    Public Function GetTaskState(OwnerId As Long, DepotId As Long, TaskId As Long) As VMT_TASKS_VO1 Implements IServiceOutbound.GetTaskState
        Using c As New ContextOutbound
            ' Task, owner and depot must all match; otherwise the result is Nothing.
            Return c.VMT_TASKS_VO1.FirstOrDefault(Function(t) t.TSK_ID = TaskId AndAlso t.TSK_OWNER_ID = OwnerId AndAlso t.TSK_DEPOT_ID = DepotId)
        End Using
    End Function

    Public Function GetProgresTask(TaskId As Long) As VOB_OUTBOUND_TASKS_VO1 Implements IServiceOutbound.GetProgresTask
        Using c As New ContextOutbound
            Return c.VOB_OUTBOUND_TASKS_VO1.FirstOrDefault(Function(t) t.TSK_ID = TaskId)
        End Using
    End Function

    Public Function VobOutboundTasksVo5GetList(TaskId As Long) As List(Of VOB_OUTBOUND_TASKS_VO5) Implements IServiceOutbound.VobOutboundTasksVo5GetList
        Using c As New ContextOutbound
            ' Rows are matched on TOB_ID against the given task id.
            Return c.VOB_OUTBOUND_TASKS_VO5.Where(Function(t) t.TOB_ID = TaskId).ToList()
        End Using
    End Function
#End Region

#Region "Packing slips"
    ''' <summary>
    ''' The list and the count share this query. Owner and depot always apply. Every other filter
    ''' applies only when given, where zero ids, Date.MinValue and empty strings mean not given.
    ''' PurchaseOrder and Document match as substrings, and State matches exactly.
    ''' </summary>
    Private Shared Function PackingSlipQuery(c As ContextOutbound, OwnerId As Long, DepotId As Long, Id As Long, OrderTypeId As Long, OrderId As Long, PackinSlipDate As Date, State As String, PurchaseOrder As String, Document As String, ProcessId As Long) As IQueryable(Of VOB_OUTBOUND_PACKINGSLIP_VO1)
        Dim q = c.VOB_OUTBOUND_PACKINGSLIP_VO1.Where(Function(p) p.TPS_OWNER_ID = OwnerId AndAlso p.TPS_DEPOT_ID = DepotId)
        If Id <> 0 Then q = q.Where(Function(p) p.TPS_ID = Id)
        If OrderTypeId <> 0 Then q = q.Where(Function(p) p.OBO_OUTBOUNDTYPE_ID = OrderTypeId)
        If OrderId <> 0 Then q = q.Where(Function(p) p.TPS_ORDER_ID = OrderId)
        ' The date keeps a whole day: any time on a day matches from that day's midnight up to,
        ' but not including, the next midnight. A slip at 23:59 is in, and one at 00:00 the next
        ' day is out.
        If PackinSlipDate <> Date.MinValue Then
            Dim Until = PackinSlipDate.Date.AddDays(1)
            q = q.Where(Function(p) p.TPS_DATE >= PackinSlipDate.Date AndAlso p.TPS_DATE < Until)
        End If
        If Not String.IsNullOrEmpty(State) Then q = q.Where(Function(p) p.TPS_STATE = State)
        If Not String.IsNullOrEmpty(PurchaseOrder) Then q = q.Where(Function(p) p.OBO_PURCHASE_ORDER.Contains(PurchaseOrder))
        If Not String.IsNullOrEmpty(Document) Then q = q.Where(Function(p) p.OBO_ORDER.Contains(Document))
        If ProcessId <> 0 Then q = q.Where(Function(p) p.PRO_ID = ProcessId)
        Return q
    End Function

    Public Function VinPackingSlipGetListVo1(OwnerId As Long, DepotId As Long, Id As Long, OrderTypeId As Long, OrderId As Long, PackinSlipDate As Date, State As String, Skip As Long, Take As Long, SortExpression As String, PurchaseOrder As String, Document As String, ProcessId As Long) As List(Of VOB_OUTBOUND_PACKINGSLIP_VO1) Implements IServiceOutbound.VinPackingSlipGetListVo1
        Using c As New ContextOutbound
            ' An empty sort falls back to TPS_ID DESC, so the highest ids come first. The
            ' packing-slip form passes 0 and 500 as Skip and Take.
            Return Page(PackingSlipQuery(c, OwnerId, DepotId, Id, OrderTypeId, OrderId, PackinSlipDate, State, PurchaseOrder, Document, ProcessId), Skip, Take, If(String.IsNullOrEmpty(SortExpression), "TPS_ID DESC", SortExpression))
        End Using
    End Function

    Public Function VinPackingSlipGetListVo1dt(OwnerId As Long, DepotId As Long, Id As Long, OrderTypeId As Long, OrderId As Long, PackinSlipDate As Date, State As String, Skip As Long, Take As Long, SortExpression As String, PurchaseOrder As String, Document As String, ProcessId As Long) As DataTable Implements IServiceOutbound.VinPackingSlipGetListVo1dt
        ' Returns the same list, converted to a DataTable.
        Return TorreVo.CCLUtilidades.ToDataTable(VinPackingSlipGetListVo1(OwnerId, DepotId, Id, OrderTypeId, OrderId, PackinSlipDate, State, Skip, Take, SortExpression, PurchaseOrder, Document, ProcessId))
    End Function

    Public Function VinPackingSlipCountGetListVo1(OwnerId As Long, DepotId As Long, Id As Long, OrderTypeId As Long, OrderId As Long, PackinSlipDate As Date, State As String, PurchaseOrder As String, Document As String, ProcessId As Long) As Long Implements IServiceOutbound.VinPackingSlipCountGetListVo1
        Using c As New ContextOutbound
            ' This is the same query without paging, so the total follows exactly the filters of
            ' VinPackingSlipGetListVo1.
            Return PackingSlipQuery(c, OwnerId, DepotId, Id, OrderTypeId, OrderId, PackinSlipDate, State, PurchaseOrder, Document, ProcessId).LongCount()
        End Using
    End Function

    ''' <summary>True while the packing slip is still pending (it may be closed).</summary>
    Public Function TobOutboundEnabledToClose(PackingSlip As Long) As Boolean Implements IServiceOutbound.TobOutboundEnabledToClose
        Using c As New ContextOutbound
            ' True only for an existing, not deleted slip in state PE. An unknown id gives False.
            Return c.TIN_PACKING_SLIP.Any(Function(p) p.TPS_ID = PackingSlip AndAlso p.TPS_STATE = "PE" AndAlso p.TPS_DELETED = "N")
        End Using
    End Function

    ''' <summary>True when the packing slip still has LPNs whose dispatch nobody confirmed.</summary>
    Public Function GetUnconfirmedLpnsCount(PackingSlipId As Long) As Boolean Implements IServiceOutbound.GetUnconfirmedLpnsCount
        Using c As New ContextOutbound
            ' Returns True as soon as one row of the slip has OTP_CONFIRMED N. A slip with no rows
            ' gives False.
            Return c.TOB_OUTBOUNDTASK_PSLIPS.Any(Function(p) p.OTP_PACKINGSLIP_ID = PackingSlipId AndAlso p.OTP_CONFIRMED = "N")
        End Using
    End Function

    ''' <summary>Creates one packing slip per order; returns processed, skipped and the errors.</summary>
    Public Function SpCreatePackingSlip(OrderIds As String, OwnerId As Long, DepotId As Long, PlatformId As Long, TrafficControlId As Long, PackingSlipDate As Date, Note As String, User As String) As String() Implements IServiceOutbound.SpCreatePackingSlip
        Using c As New ContextOutbound
            ' The output parameters are created before the call. The same objects go to the
            ' procedure and then to Counts, which builds the returned array from them.
            Dim Processed = OutText("p_PROCESSED"), Skipped = OutText("p_SKIPPED"), Errors = OutText("p_ERROR"), Msg = OutText("p_MSG")
            ' OrderIds reaches the procedure as one string, unchanged.
            c.PK_OUTBOUND_SP_CREATE_PACKING_SLIPS(OrderIds, OwnerId, DepotId, PlatformId, TrafficControlId, PackingSlipDate, Note, User, Processed, Skipped, Errors, Msg)
            Return Counts(Msg, Processed, Skipped, Errors)
        End Using
    End Function

    Public Function SpClosePackingSlipVld(PackingSlipId As Long, CloseOutboundOrder As String) As Boolean Implements IServiceOutbound.SpClosePackingSlipVld
        ' Any exception from Run reaches the caller. When Run returns, the result is True, so
        ' callers never receive False.
        Run(Sub(c, m) c.PK_OUTBOUND_SP_CLOSE_PACKINGSLIP_VLD(PackingSlipId, CloseOutboundOrder, m))
        Return True
    End Function

    Public Sub SpClosePackingSlip(PackingSlipId As Long, CloseOutboundOrder As String, UName As String) Implements IServiceOutbound.SpClosePackingSlip
        Run(Sub(c, m) c.PK_OUTBOUND_SP_CLOSE_PACKINGSLIP(PackingSlipId, CloseOutboundOrder, UName, m))
    End Sub

    Public Function TinPackingSlipGetById(PackingId As Long) As TIN_PACKING_SLIP Implements IServiceOutbound.TinPackingSlipGetById
        Using c As New ContextOutbound
            ' Find gives Nothing for an unknown id.
            Return c.TIN_PACKING_SLIP.Find(PackingId)
        End Using
    End Function

    ''' <summary>Keeps the interface flag of the packing slip (TPS_INTERFACE) as o carries it.</summary>
    Public Function TinPackingSlipUpdInterface(o As TIN_PACKING_SLIP, UName As String) As TIN_PACKING_SLIP Implements IServiceOutbound.TinPackingSlipUpdInterface
        Using c As New ContextOutbound
            ' Only TPS_INTERFACE is taken from o, and every other stored field keeps its value. An
            ' unknown TPS_ID leaves p as Nothing, so the assignment below throws.
            Dim p = c.TIN_PACKING_SLIP.Find(o.TPS_ID)
            p.TPS_INTERFACE = o.TPS_INTERFACE
            p.TPS_MODIFIED_BY = UName
            p.TPS_MODIFIED_ON = Now
            ' Each call raises TPS_VERSION by one and stamps the modifier and the time.
            p.TPS_VERSION += 1
            c.SaveChanges()
            ' The returned entity belongs to a context that is disposed when the method ends.
            Return p
        End Using
    End Function

    Public Sub SpDeletedPackingSlip(p_PackingSlipId As Long, p_OwnerId As Long, p_DepotId As Long, p_User As String) Implements IServiceOutbound.SpDeletedPackingSlip
        Run(Sub(c, m) c.PK_OUTBOUND_SP_DELETE_PACKING_SLIP(p_PackingSlipId, p_OwnerId, p_DepotId, p_User, m))
    End Sub

    Public Function SpAddPackingSlips(p_OutboundTaskId As Long, p_OutOrders As String, p_OwnerId As Long, p_DepotId As Long, p_PlatformId As Long, p_TrafficControlId As Long, p_Date As Date, p_Note As String, p_User As String) As String() Implements IServiceOutbound.SpAddPackingSlips
        Using c As New ContextOutbound
            ' These are the same four outputs as in SpCreatePackingSlip. Here the procedure also
            ' receives the outbound task id.
            Dim Processed = OutText("p_PROCESSED"), Skipped = OutText("p_SKIPPED"), Errors = OutText("p_ERROR"), Msg = OutText("p_MSG")
            c.PK_OUTBOUND_SP_ADD_PACKING_SLIPS(p_OutboundTaskId, p_OutOrders, p_OwnerId, p_DepotId, p_PlatformId, p_TrafficControlId, p_Date, p_Note, p_User, Processed, Skipped, Errors, Msg)
            Return Counts(Msg, Processed, Skipped, Errors)
        End Using
    End Function

    Public Function SpClosePackingSlipList(p_PackingSlipIds As String, p_Uname As String) As String() Implements IServiceOutbound.SpClosePackingSlipList
        Using c As New ContextOutbound
            ' This procedure has only three outputs and no error parameter, so Counts receives
            ' just the message, processed and skipped.
            Dim Processed = OutText("p_PROCESSED"), Skipped = OutText("p_SKIPPED"), Msg = OutText("p_MSG")
            c.PK_OUTBOUND_SP_CLOSE_PACKINGSLIP_LIST(p_PackingSlipIds, p_Uname, Processed, Skipped, Msg)
            Return Counts(Msg, Processed, Skipped)
        End Using
    End Function

    Public Function VobOutPackingSlipFullVo1GetCList(tpsIds As List(Of Long)) As List(Of VOB_OUT_PACKINGSLIP_FULL_VO1_VOD) Implements IServiceOutbound.VobOutPackingSlipFullVo1GetCList
        Using c As New ContextOutbound
            ' The first ToList runs the query in the database, and the Select after it runs in
            ' memory. There, each row is passed with a new VOB_OUT_PACKINGSLIP_FULL_VO1_VOD to
            ' CopyObject, and the result is cast. An empty tpsIds gives an empty list.
            Return c.VOB_OUT_PACKINGSLIP_FULL_VO1.Where(Function(p) tpsIds.Contains(p.TPS_ID)).OrderBy(Function(p) p.TPS_ID).ToList() _
                .Select(Function(p) CType(CopyObject(p, New VOB_OUT_PACKINGSLIP_FULL_VO1_VOD), VOB_OUT_PACKINGSLIP_FULL_VO1_VOD)).ToList()
        End Using
    End Function

    Public Function TinPackingSlipLinesGetListVo2(PackingSlipId As Long) As List(Of VIN_PACKING_SLIPLINES_VO1) Implements IServiceOutbound.TinPackingSlipLinesGetListVo2
        Using c As New ContextOutbound
            ' Lines of the slip ordered by PSL_ID, so they keep their insertion order by id.
            Return c.VIN_PACKING_SLIPLINES_VO1.Where(Function(l) l.PSL_PACKINGSLIP_ID = PackingSlipId).OrderBy(Function(l) l.PSL_ID).ToList()
        End Using
    End Function

    Public Function TinPackingSlipLinesGetListVo3(PackingSlipId As Long) As List(Of VIN_OUTBOUND_PSL_LINES_VO3) Implements IServiceOutbound.TinPackingSlipLinesGetListVo3
        Using c As New ContextOutbound
            Return c.VIN_OUTBOUND_PSL_LINES_VO3.Where(Function(l) l.PSL_PACKINGSLIP_ID = PackingSlipId).OrderBy(Function(l) l.PSL_ID).ToList()
        End Using
    End Function

    Public Function TinPackingSlipLinesGetListVo4(PackingSlipId As Long, OrderId As Long) As List(Of TIN_PACKING_SLIPLINES_VO2) Implements IServiceOutbound.TinPackingSlipLinesGetListVo4
        Using c As New ContextOutbound
            ' Raw SQL with Oracle bind variables, whose names :p_tps and :p_order must match the
            ' OracleParameter names. SqlQuery fills TIN_PACKING_SLIPLINES_VO2 properties from the
            ' view's columns by name.
            Return c.Database.SqlQuery(Of TIN_PACKING_SLIPLINES_VO2)("SELECT * FROM TIN_PACKING_SLIPLINES_VO2 WHERE PSL_PACKINGSLIP_ID = :p_tps AND TPS_ORDER_ID = :p_order ORDER BY PSL_ID",
                New Oracle.DataAccess.Client.OracleParameter("p_tps", PackingSlipId), New Oracle.DataAccess.Client.OracleParameter("p_order", OrderId)).ToList()
        End Using
    End Function
#End Region

#Region "Traffic control and lookups"
    Private Shared Function TrafficQuery(c As ContextOutbound, PlantId As Long, Carriers As String, Trucker As String, TrkUid As Long, Plate As String, State As String) As IQueryable(Of VMT_TRAFFIC_CONTROL_VO1)
        ' Unlike the other builders, this one has no owner or depot filter. AsQueryable gives a
        ' starting query to which the optional filters are appended.
        Dim q = c.VMT_TRAFFIC_CONTROL_VO1.AsQueryable()
        If PlantId <> 0 Then q = q.Where(Function(t) t.TTC_PLANT_ID = PlantId)
        If Not String.IsNullOrEmpty(Carriers) Then q = q.Where(Function(t) t.CRR_NAME.Contains(Carriers))
        If Not String.IsNullOrEmpty(Trucker) Then q = q.Where(Function(t) t.TRK_NAME.Contains(Trucker))
        If TrkUid <> 0 Then
            ' TRK_UID is text, so the number is turned into a string outside the lambda and
            ' compared exactly: 42 becomes "42".
            Dim Uid = TrkUid.ToString()
            q = q.Where(Function(t) t.TRK_UID = Uid)
        End If
        If Not String.IsNullOrEmpty(Plate) Then q = q.Where(Function(t) t.TTC_PLATE.Contains(Plate))
        If Not String.IsNullOrEmpty(State) Then q = q.Where(Function(t) t.TTC_STATE = State)
        Return q
    End Function

    ''' <summary>
    ''' A Long default of Nothing is 0, so omitted ids switch their filters off. Rows come back with
    ''' the highest TTC_ID first.
    ''' </summary>
    Public Function TmtTrafficControlGetByFilter(Optional PlantId As Long = Nothing, Optional Carriers As String = Nothing, Optional Trucker As String = Nothing, Optional TrkUid As Long = Nothing, Optional Plate As String = Nothing, Optional State As String = Nothing) As List(Of VMT_TRAFFIC_CONTROL_VO1) Implements IServiceOutbound.TmtTrafficControlGetByFilter
        Using c As New ContextOutbound
            Return TrafficQuery(c, PlantId, Carriers, Trucker, TrkUid, Plate, State).OrderByDescending(Function(t) t.TTC_ID).ToList()
        End Using
    End Function

    ''' <summary>As TmtTrafficControlGetByFilter, for the owner's carriers, the trucks that have not checked out.</summary>
    Public Function TmtTrafficControlGetByFilterCheckInNull(OwnerId As Long, Optional PlantId As Long = Nothing, Optional Carriers As String = Nothing, Optional Trucker As String = Nothing, Optional TrkUid As Long = Nothing, Optional Plate As String = Nothing, Optional State As String = Nothing) As List(Of VMT_TRAFFIC_CONTROL_VO1) Implements IServiceOutbound.TmtTrafficControlGetByFilterCheckInNull
        Using c As New ContextOutbound
            ' Two conditions are added on top of the shared filters: the carrier's owner must
            ' match, and TTC_CHECK_OUT must be empty.
            Return TrafficQuery(c, PlantId, Carriers, Trucker, TrkUid, Plate, State).Where(Function(t) t.CRR_OWNER_ID = OwnerId AndAlso t.TTC_CHECK_OUT Is Nothing).OrderByDescending(Function(t) t.TTC_ID).ToList()
        End Using
    End Function

    Public Function TmtCarriersGetCList(OwnerId As Long, Optional State As String = Nothing) As List(Of TMT_CARRIERS_VL) Implements IServiceOutbound.TmtCarriersGetCList
        Using c As New ContextOutbound
            ' State Nothing keeps every state. The first ToList ends the database query, and the
            ' projection to id and name runs in memory.
            Return c.TMT_CARRIERS.Where(Function(x) x.CRR_OWNER_ID = OwnerId AndAlso x.CRR_DELETED = "N" AndAlso (State Is Nothing OrElse x.CRR_STATE = State)).OrderBy(Function(x) x.CRR_NAME).ToList() _
                .Select(Function(x) New TMT_CARRIERS_VL With {.CRR_ID = x.CRR_ID, .CRR_NAME = x.CRR_NAME}).ToList()
        End Using
    End Function

    Public Function TmtTruckersGetCList(Optional State As String = Nothing) As List(Of TMT_TRUCKERS_VL) Implements IServiceOutbound.TmtTruckersGetCList
        Using c As New ContextOutbound
            ' Truckers are filtered by deleted flag and state only, not by owner.
            Return c.TMT_TRUCKERS.Where(Function(x) x.TRK_DELETED = "N" AndAlso (State Is Nothing OrElse x.TRK_STATE = State)).OrderBy(Function(x) x.TRK_NAME).ToList() _
                .Select(Function(x) New TMT_TRUCKERS_VL With {.TRK_ID = x.TRK_ID, .TRK_NAME = x.TRK_NAME}).ToList()
        End Using
    End Function

    Public Function TmtStateTypes() As List(Of TLY_STATE_TYPES_VL) Implements IServiceOutbound.TmtStateTypes
        Using c As New ContextOutbound
            ' The columns are aliased to CODE and DESCRIPTION so that SqlQuery can fill the
            ' properties by name.
            Return c.Database.SqlQuery(Of TLY_STATE_TYPES_VL)("SELECT STT_CODE AS CODE, STT_DESCRIPTION AS DESCRIPTION FROM TLY_STATE_TYPES ORDER BY STT_CODE").ToList()
        End Using
    End Function

    Public Function TmtGetStatesTruckers() As List(Of TMT_STATE_TYPES_VL) Implements IServiceOutbound.TmtGetStatesTruckers
        Using c As New ContextOutbound
            ' Reads the same table and columns as TmtStateTypes, typed as TMT_STATE_TYPES_VL.
            Return c.Database.SqlQuery(Of TMT_STATE_TYPES_VL)("SELECT STT_CODE AS CODE, STT_DESCRIPTION AS DESCRIPTION FROM TLY_STATE_TYPES ORDER BY STT_CODE").ToList()
        End Using
    End Function

    Public Function TmtGetStatesPackingSlip() As List(Of TMT_STATE_TYPES_VL) Implements IServiceOutbound.TmtGetStatesPackingSlip
        Using c As New ContextOutbound
            ' The packing-slip form builds a dictionary keyed on CODE from this list, so codes in
            ' this table must be unique.
            Return c.Database.SqlQuery(Of TMT_STATE_TYPES_VL)("SELECT PSS_CODE AS CODE, PSS_DESCRIPTION AS DESCRIPTION FROM TIN_PACKINGSLIP_ST ORDER BY PSS_CODE").ToList()
        End Using
    End Function

    Public Function TmtCasesGetCList() As List(Of TMT_CASES_VL) Implements IServiceOutbound.TmtCasesGetCList
        Using c As New ContextOutbound
            ' Returns only cases that are not deleted, ordered by description, and projected to id
            ' and description in memory.
            Return c.TMT_CASES.Where(Function(x) x.CSE_DELETED = "N").OrderBy(Function(x) x.CSE_DESCRIPTION).ToList() _
                .Select(Function(x) New TMT_CASES_VL With {.CSE_ID = x.CSE_ID, .CSE_DESCRIPTION = x.CSE_DESCRIPTION}).ToList()
        End Using
    End Function

    Public Function TmtCasesGetById(Id As Long) As TMT_CASES Implements IServiceOutbound.TmtCasesGetById
        Using c As New ContextOutbound
            Return c.TMT_CASES.Find(Id)
        End Using
    End Function

    ''' <summary>The user's default printer in the plant, or Nothing.</summary>
    Public Function TmtPrintersGetByUser(PlantId As Long, UName As String) As TMT_PRINTERS Implements IServiceOutbound.TmtPrintersGetByUser
        Using c As New ContextOutbound
            ' Takes one of the user's printers in the plant whose flag is Y, or Nothing when none
            ' is marked.
            Return PrintersOfUser(c, PlantId, UName).Where(Function(x) x.Default = "Y").Select(Function(x) x.Printer).FirstOrDefault()
        End Using
    End Function

    ''' <summary>The printers of the plant assigned to the user, the default first.</summary>
    Public Function TmtPrintersGetListByUser(PlantId As Long, UName As String) As List(Of TMT_PRINTERS) Implements IServiceOutbound.TmtPrintersGetListByUser
        Using c As New ContextOutbound
            ' Descending order on the flag puts Y ahead of lower-sorting values such as N, and
            ' names then order the printers within each flag.
            Return PrintersOfUser(c, PlantId, UName).OrderByDescending(Function(x) x.Default).ThenBy(Function(x) x.Printer.PRT_NAME).Select(Function(x) x.Printer).ToList()
        End Using
    End Function

    ''' <summary>
    ''' A row of the printer join: the printer entity plus the user's PRM_DEFAULT flag. A plain
    ''' class with settable properties can be built inside the database query.
    ''' </summary>
    Private Class UserPrinter
        Public Property Printer As TMT_PRINTERS
        Public Property [Default] As String
    End Class

    Private Shared Function PrintersOfUser(c As ContextOutbound, PlantId As Long, UName As String) As IQueryable(Of UserPrinter)
        ' Links the printer, its user assignment and the user, matched by name. It keeps only
        ' printers of the plant where neither the printer nor the assignment is deleted.
        Return From p In c.TMT_PRINTERS
               Join m In c.TMT_PRINTER_USERS On m.PRM_PRINTER_ID Equals p.PRT_ID
               Join u In c.TSC_USERS On u.USR_ID Equals m.PRM_USER_ID
               Where p.PRT_PLANT_ID = PlantId AndAlso u.USR_NAME = UName AndAlso p.PRT_DELETED = "N" AndAlso m.PRM_DELETED = "N"
               Select New UserPrinter With {.Printer = p, .Default = m.PRM_DEFAULT}
    End Function
#End Region

#Region "Countries, departments and cities"
    Public Function TmtCountriesGetCList(Optional State As String = Nothing) As List(Of TMT_COUNTRIES_VL) Implements IServiceOutbound.TmtCountriesGetCList
        Using c As New ContextOutbound
            ' State Nothing keeps every state, and deleted countries are always left out.
            Return c.TMT_COUNTRIES.Where(Function(x) x.COU_DELETED = "N" AndAlso (State Is Nothing OrElse x.COU_STATE = State)).OrderBy(Function(x) x.COU_NAME).ToList() _
                .Select(Function(x) New TMT_COUNTRIES_VL With {.COU_ID = x.COU_ID, .COU_NAME = x.COU_NAME}).ToList()
        End Using
    End Function

    Public Function TmtDepartmentsGetCList(CountryId As Long, Optional State As String = Nothing) As List(Of TMT_DEPARTMENTS_VL) Implements IServiceOutbound.TmtDepartmentsGetCList
        Using c As New ContextOutbound
            ' Only departments of the given country are returned. State Nothing keeps every state.
            Return c.TMT_DEPARTMENTS.Where(Function(x) x.DEP_COUNTRY_ID = CountryId AndAlso x.DEP_DELETED = "N" AndAlso (State Is Nothing OrElse x.DEP_STATE = State)).OrderBy(Function(x) x.DEP_NAME).ToList() _
                .Select(Function(x) New TMT_DEPARTMENTS_VL With {.DEP_ID = x.DEP_ID, .DEP_NAME = x.DEP_NAME}).ToList()
        End Using
    End Function

    Public Function TmtCitiesGetCitDeoCou(CityId As Long) As TMT_CIT_DEP_COU Implements IServiceOutbound.TmtCitiesGetCitDeoCou
        Using c As New ContextOutbound
            ' Inner joins mean a city whose department or country row is missing yields Nothing,
            ' as does an unknown id. The anonymous projection runs in the database, and the copy
            ' into TMT_CIT_DEP_COU runs in memory.
            Return (From ci In c.TMT_CITIES Join d In c.TMT_DEPARTMENTS On d.DEP_ID Equals ci.CIT_DEP_ID
                    Join co In c.TMT_COUNTRIES On co.COU_ID Equals d.DEP_COUNTRY_ID
                    Where ci.CIT_ID = CityId
                    Select New With {ci.CIT_ID, ci.CIT_NAME, d.DEP_ID, d.DEP_NAME, co.COU_ID, co.COU_NAME}).ToList() _
                    .Select(Function(x) New TMT_CIT_DEP_COU With {.CIT_ID = x.CIT_ID, .CIT_NAME = x.CIT_NAME, .DEP_ID = x.DEP_ID, .DEP_NAME = x.DEP_NAME, .COU_ID = x.COU_ID, .COU_NAME = x.COU_NAME}).FirstOrDefault()
        End Using
    End Function

    ''' <summary>The cities of the department (all when 0); State "I" leaves out the inactive ones.</summary>
    Public Function TmtCitiesGetCList(Optional DepartmentId As Long = Nothing, Optional State As String = "I") As List(Of TMT_CITIES_VL) Implements IServiceOutbound.TmtCitiesGetCList
        Using c As New ContextOutbound
            ' The first entry is an id 0 carrying the resources' "all values" text, placed ahead
            ' of the real cities. A DepartmentId of 0 keeps every department. The state test
            ' excludes the given state rather than selecting it, and State Nothing keeps every
            ' state.
            Return {New TMT_CITIES_VL With {.CIT_ID = 0, .CIT_NAME = Util.GetResxMessage("DdlAllValuesName")}}.Concat(c.TMT_CITIES.Where(Function(x) x.CIT_DELETED = "N" AndAlso (DepartmentId = 0 OrElse x.CIT_DEP_ID = DepartmentId) AndAlso (State Is Nothing OrElse x.CIT_STATE <> State)).OrderBy(Function(x) x.CIT_NAME).ToList() _
                .Select(Function(x) New TMT_CITIES_VL With {.CIT_ID = x.CIT_ID, .CIT_NAME = x.CIT_NAME})).ToList()
        End Using
    End Function

    ''' <summary>
    ''' A flat row of country, department and city values; the default sort of TmtCitiesFind names
    ''' its CIT_NAME property.
    ''' </summary>
    Private Class CityRow
        Public Property COU_ID As Long
        Public Property COU_NAME As String
        Public Property COU_STATE As String
        Public Property DEP_ID As Long
        Public Property DEP_NAME As String
        Public Property DEP_STATE As String
        Public Property CIT_ID As Long
        Public Property CIT_NAME As String
        Public Property CIT_STATE As String
    End Class

    Private Shared Function CitiesQuery(c As ContextOutbound, CountryId As Long, DepartmentId As Long, CityId As Long, Name As String, StateCity As String) As IQueryable(Of CityRow)
        ' Only cities that are not deleted are kept, while departments and countries are joined
        ' whatever their deleted flags.
        Dim q = From ci In c.TMT_CITIES Join d In c.TMT_DEPARTMENTS On d.DEP_ID Equals ci.CIT_DEP_ID
                Join co In c.TMT_COUNTRIES On co.COU_ID Equals d.DEP_COUNTRY_ID
                Where ci.CIT_DELETED = "N"
                Select New CityRow With {.COU_ID = co.COU_ID, .COU_NAME = co.COU_NAME, .COU_STATE = co.COU_STATE, .DEP_ID = d.DEP_ID, .DEP_NAME = d.DEP_NAME,
                                         .DEP_STATE = d.DEP_STATE, .CIT_ID = ci.CIT_ID, .CIT_NAME = ci.CIT_NAME, .CIT_STATE = ci.CIT_STATE}
        If CountryId <> 0 Then q = q.Where(Function(x) x.COU_ID = CountryId)
        If DepartmentId <> 0 Then q = q.Where(Function(x) x.DEP_ID = DepartmentId)
        If CityId <> 0 Then q = q.Where(Function(x) x.CIT_ID = CityId)
        If Not String.IsNullOrEmpty(Name) Then q = q.Where(Function(x) x.CIT_NAME.Contains(Name))
        ' Like TmtCitiesGetCList, a given StateCity excludes cities in that state.
        If Not String.IsNullOrEmpty(StateCity) Then q = q.Where(Function(x) x.CIT_STATE <> StateCity)
        Return q
    End Function

    ''' <summary>The cities (with department and country) that match; StateCity "I" leaves out the inactive ones.</summary>
    Public Function TmtCitiesFind(CurrentIndex As Long, Range As Long, Optional CountryId As Long = Nothing, Optional DepartmentId As Long = Nothing, Optional CityId As Long = Nothing, Optional Name As String = Nothing, Optional StateCity As String = Nothing, Optional SortExpression As String = Nothing) As List(Of TMT_CITIES_V01) Implements IServiceOutbound.TmtCitiesFind
        Using c As New ContextOutbound
            ' Pages the query, with CIT_NAME as the default sort. Each row is passed with a new
            ' TMT_CITIES_V01 to CopyObject, and the result is cast.
            Return Page(CitiesQuery(c, CountryId, DepartmentId, CityId, Name, StateCity), CurrentIndex, Range, If(String.IsNullOrEmpty(SortExpression), "CIT_NAME", SortExpression)) _
                .Select(Function(x) CType(CopyObject(x, New TMT_CITIES_V01), TMT_CITIES_V01)).ToList()
        End Using
    End Function

    Public Function TmtCitiesGetCountByFind(Optional CountryId As Long = Nothing, Optional DepartmentId As Long = Nothing, Optional CityId As Long = Nothing, Optional Name As String = Nothing, Optional StateCity As String = Nothing) As Long Implements IServiceOutbound.TmtCitiesGetCountByFind
        Using c As New ContextOutbound
            ' This is the same query without paging, so the count follows the same filters as
            ' TmtCitiesFind.
            Return CitiesQuery(c, CountryId, DepartmentId, CityId, Name, StateCity).LongCount()
        End Using
    End Function

    Public Function TmtCitiesGetById(CityId As Long) As TMT_CITIES Implements IServiceOutbound.TmtCitiesGetById
        Using c As New ContextOutbound
            ' The DAO works on this context, which is disposed when the method returns.
            Return New TmtCitiesDao(c).GetById(CityId)
        End Using
    End Function
#End Region

#Region "Waybills"
    Public Function TobWayBillsGetByFilter(OwnerId As Long, DepotId As Long, Optional WayBillsId As Long = Nothing, Optional PackingSlipId As Long = Nothing, Optional CustomerId As Long = Nothing) As List(Of VOB_WAYBILLS_VO1) Implements IServiceOutbound.TobWayBillsGetByFilter
        Using c As New ContextOutbound
            Return New TobWayBillsDao(c).GetByFilter(OwnerId, DepotId, WayBillsId, PackingSlipId, CustomerId)
        End Using
    End Function

    ''' <summary>Marks the waybill deleted.</summary>
    Public Sub TobWayBillsDelete(WayBillId As Long, UName As String) Implements IServiceOutbound.TobWayBillsDelete
        Using c As New ContextOutbound
            ' The DAO works on this context, so the SaveChanges on the same context is what stores
            ' its change.
            Call New TobWayBillsDao(c).Delete(WayBillId, UName)
            c.SaveChanges()
        End Using
    End Sub

    ''' <summary>True while the waybill is not deleted and the courier has not numbered it yet.</summary>
    Public Function TobWayBillsEnabledToDeleted(WayBillId As Long) As Boolean Implements IServiceOutbound.TobWayBillsEnabledToDeleted
        Using c As New ContextOutbound
            ' True only for an existing, not deleted waybill whose WAY_SERIAL is still null.
            Return c.TOB_WAYBILLS.Any(Function(w) w.WAY_ID = WayBillId AndAlso w.WAY_DELETED = "N" AndAlso w.WAY_SERIAL Is Nothing)
        End Using
    End Function

    Public Function TobWayBillsVo2(WayBillsIds As Long()) As List(Of VOB_WAYBILLS_VO2) Implements IServiceOutbound.TobWayBillsVo2
        Using c As New ContextOutbound
            ' Several waybills are read in one query, and the rows are ordered by WAY_ID.
            Return c.VOB_WAYBILLS_VO2.Where(Function(w) WayBillsIds.Contains(w.WAY_ID)).OrderBy(Function(w) w.WAY_ID).ToList()
        End Using
    End Function

    Public Function TobWayBillsVo3(WayBillsIds As Long()) As List(Of VOB_WAYBILLS_VO3) Implements IServiceOutbound.TobWayBillsVo3
        Using c As New ContextOutbound
            Return c.VOB_WAYBILLS_VO3.Where(Function(w) WayBillsIds.Contains(w.WAY_ID)).OrderBy(Function(w) w.WAY_ID).ToList()
        End Using
    End Function

    Public Function TobWayBillsVo4(WayBillsIds As Long()) As List(Of VOB_WAYBILLS_VO4) Implements IServiceOutbound.TobWayBillsVo4
        Using c As New ContextOutbound
            ' Ordering by WAY_ID and then MAI_SKU keeps each waybill's rows together and sorted by
            ' SKU.
            Return c.VOB_WAYBILLS_VO4.Where(Function(w) WayBillsIds.Contains(w.WAY_ID)).OrderBy(Function(w) w.WAY_ID).ThenBy(Function(w) w.MAI_SKU).ToList()
        End Using
    End Function

    Public Sub TobWayBillsPackingSlipMasiveDelete(WayBillId As Long, UName As String) Implements IServiceOutbound.TobWayBillsPackingSlipMasiveDelete
        Using c As New ContextOutbound
            ' The DAO changes the links of this waybill in this context, and the SaveChanges below
            ' stores them.
            Call New TobWaybillsPackingslipDao(c).DeleteByWaybill(WayBillId, UName)
            c.SaveChanges()
        End Using
    End Sub

    Public Function TobWayBillsLinesVo1(WayBillId As Long) As List(Of VOB_WAYBILLS_LINES_VO1) Implements IServiceOutbound.TobWayBillsLinesVo1
        Using c As New ContextOutbound
            Return New TobWayBillsLinesDao(c).GetListVO1(WayBillId)
        End Using
    End Function

    Public Function TobWayBillsLinesVo2(WayBillId As Long) As List(Of VOB_WAYBILLS_LINES_VO2) Implements IServiceOutbound.TobWayBillsLinesVo2
        Using c As New ContextOutbound
            ' Lines of the waybill ordered by WAL_ID.
            Return c.VOB_WAYBILLS_LINES_VO2.Where(Function(l) l.WAY_ID = WayBillId).OrderBy(Function(l) l.WAL_ID).ToList()
        End Using
    End Function

    Public Sub TobWayBillsLinesMasiveDelete(WayBillId As Long, UName As String) Implements IServiceOutbound.TobWayBillsLinesMasiveDelete
        Using c As New ContextOutbound
            ' The DAO changes the waybill's lines in this context, and the SaveChanges below
            ' stores them.
            Call New TobWayBillsLinesDao(c).DeleteByWaybill(WayBillId, UName)
            c.SaveChanges()
        End Using
    End Sub
#End Region

End Class
