''' <summary>ServiceOutbound: picking lines, users and layout lookups, labels, cartonization, picking by
''' reader, order planning, the order import interface and the lists the printed documents read.</summary>
Partial Public Class ServiceOutbound

#Region "Picking lines"
    ''' <summary>
    ''' Returns the lines of picking task Id, narrowed to one SKU only when Sku is non-empty. The
    ''' query is only composed here; it runs inside Page while the context is still open. The sort
    ''' falls back to TPL_SEQUENCE when SortExpression is null or empty.
    ''' </summary>
    Public Function VobPickingTaskLinesVo1(Id As Long, Sku As String, Optional SortExpression As String = Nothing) As List(Of VOB_PICKING_TASKLINES_VO1) Implements IServiceOutbound.VobPickingTaskLinesVo1
        Using c As New ContextOutbound
            Dim q = c.VOB_PICKING_TASKLINES_VO1.Where(Function(l) l.TPK_ID = Id)
            If Not String.IsNullOrEmpty(Sku) Then q = q.Where(Function(l) l.MAI_SKU = Sku)
            ' Page receives 0 and 0 for its two paging arguments. GetListPickingTaskLinesVO1
            ' reaches this call with Sku Nothing, so it gets every SKU of the task in TPL_SEQUENCE
            ' order.
            Return Page(q, 0, 0, If(String.IsNullOrEmpty(SortExpression), "TPL_SEQUENCE", SortExpression))
        End Using
    End Function

    ''' <summary>
    ''' Same filtering as VobPickingTaskLinesVo1, but over the VO6 view and with MAI_SKU as the
    ''' default sort instead of the line sequence.
    ''' </summary>
    Public Function VobPickingTaskLinesVo6(Id As Long, Sku As String, Optional SortExpression As String = Nothing) As List(Of VOB_PICKING_TASKLINES_VO6) Implements IServiceOutbound.VobPickingTaskLinesVo6
        Using c As New ContextOutbound
            Dim q = c.VOB_PICKING_TASKLINES_VO6.Where(Function(l) l.TPK_ID = Id)
            If Not String.IsNullOrEmpty(Sku) Then q = q.Where(Function(l) l.MAI_SKU = Sku)
            Return Page(q, 0, 0, If(String.IsNullOrEmpty(SortExpression), "MAI_SKU", SortExpression))
        End Using
    End Function

    ''' <summary>
    ''' Paged list of one task's lines, with the total handed back through EstimatedRowCount. The
    ''' count and the page are two separate database round trips, so lines changed between them can
    ''' make the two disagree.
    ''' </summary>
    Public Function VobPickingTaskLinesVo1ByPickingTaskId(CurrentIndex As Long, Range As Long, SortExpression As String, TaskId As Long, ByRef EstimatedRowCount As Long) As List(Of VOB_PICKING_TASKLINES_VO1) Implements IServiceOutbound.VobPickingTaskLinesVo1ByPickingTaskId
        Using c As New ContextOutbound
            Dim q = c.VOB_PICKING_TASKLINES_VO1.Where(Function(l) l.TPK_ID = TaskId)
            ' The count is taken on the filtered query before Page applies CurrentIndex and Range.
            ' A task with 45 lines therefore reports 45 whatever page is asked for.
            EstimatedRowCount = q.LongCount()
            Return Page(q, CurrentIndex, Range, If(String.IsNullOrEmpty(SortExpression), "TPL_SEQUENCE", SortExpression))
        End Using
    End Function

    ''' <summary>
    ''' Every LPN row of the task, ordered by LPN_CODE and not paged.
    ''' </summary>
    Public Function VobPickingTaskLinesLpnsGetList(Id As Long) As List(Of VOB_PICKING_TASKLINES_LPNS_VO1) Implements IServiceOutbound.VobPickingTaskLinesLpnsGetList
        Using c As New ContextOutbound
            Return c.VOB_PICKING_TASKLINES_LPNS_VO1.Where(Function(l) l.TPK_ID = Id).OrderBy(Function(l) l.LPN_CODE).ToList()
        End Using
    End Function

    ''' <summary>
    ''' Returns the DAO's verdict on the process unchanged. A fresh context is created for the check
    ''' and disposed as soon as it returns.
    ''' </summary>
    Public Function SpDeletePickingLineVld(ProcessId As Long) As Boolean Implements IServiceOutbound.SpDeletePickingLineVld
        Using c As New ContextOutbound
            Return New TobPickingTaskLinesDao(c).SpDeletePickingLineVld(ProcessId)
        End Using
    End Function

    ''' <summary>
    ''' The deletion itself runs in the DAO on a context owned by this call. ProcessId and User are
    ''' passed through unchanged.
    ''' </summary>
    Public Sub SpDeletePickingLine(ProcessId As Long, User As String) Implements IServiceOutbound.SpDeletePickingLine
        Using c As New ContextOutbound
            Call New TobPickingTaskLinesDao(c).SpDeletePickingLine(ProcessId, User)
        End Using
    End Sub

    ''' <summary>
    ''' TplId is a string, so several line ids can travel in one value. The DAO receives it exactly
    ''' as given.
    ''' </summary>
    Public Sub SpDeleteManyPickingLine(TplId As String, User As String) Implements IServiceOutbound.SpDeleteManyPickingLine
        Using c As New ContextOutbound
            Call New TobPickingTaskLinesDao(c).SpDeleteManyPickingLine(TplId, User)
        End Using
    End Sub

    ''' <summary>
    ''' Gives the same result as TobPickingTasksVo1GetList called with this process id.
    ''' </summary>
    Public Function VobPickingTaskVo1GetCListByProcessId(ProcessId As Long) As List(Of VOB_PICKING_TASKS_VO1) Implements IServiceOutbound.VobPickingTaskVo1GetCListByProcessId
        Return TobPickingTasksVo1GetList(ProcessId)
    End Function

    ''' <summary>
    ''' Every picking task row whose TSK_ID matches, in the order the database returns them.
    ''' </summary>
    Public Function TobPickingTasksVo1GetListByTaskId(TskId As Long) As List(Of VOB_PICKING_TASKS_VO1) Implements IServiceOutbound.TobPickingTasksVo1GetListByTaskId
        Using c As New ContextOutbound
            Return c.VOB_PICKING_TASKS_VO1.Where(Function(t) t.TSK_ID = TskId).ToList()
        End Using
    End Function

    ''' <summary>
    ''' Run supplies the context c and the last argument m for the package procedure. The selected
    ''' lines travel as one string.
    ''' </summary>
    Public Sub SpProPickingManyLines(TpkId As Long, LpnId As Long, SelectLines As String, UName As String) Implements IServiceOutbound.SpProPickingManyLines
        Run(Sub(c, m) c.PK_OUTBOUND_SP_PRO_PICKING_MANYLINES(TpkId, LpnId, SelectLines, UName, m))
    End Sub

    ''' <summary>
    ''' Lines of the task, ordered by ORDEN. AsNoTracking means the returned entities are not
    ''' attached to the context, which is disposed right after.
    ''' </summary>
    Public Function GetListPickingTaskLinesVO4(OwnerId As Long, DepotId As Long, TpkId As Long) As List(Of VOB_PICKING_TASKLINES_VO4) Implements IServiceOutbound.GetListPickingTaskLinesVO4
        Using c As New ContextOutbound
            Return c.VOB_PICKING_TASKLINES_VO4.AsNoTracking.Where(Function(l) l.TPK_ID = TpkId).OrderBy(Function(l) l.ORDEN).ToList()
        End Using
    End Function

    ''' <summary>
    ''' Same as GetListPickingTaskLinesVO4 but over the VO5 view: filtered by TpkId, ordered by
    ''' ORDEN, untracked.
    ''' </summary>
    Public Function GetListPickingTaskLinesVO5(OwnerId As Long, DepotId As Long, TpkId As Long) As List(Of VOB_PICKING_TASKLINES_VO5) Implements IServiceOutbound.GetListPickingTaskLinesVO5
        Using c As New ContextOutbound
            Return c.VOB_PICKING_TASKLINES_VO5.AsNoTracking.Where(Function(l) l.TPK_ID = TpkId).OrderBy(Function(l) l.ORDEN).ToList()
        End Using
    End Function

    ''' <summary>
    ''' Delegates with Sku Nothing, so no SKU filter is applied and the default TPL_SEQUENCE sort is
    ''' used.
    ''' </summary>
    Public Function GetListPickingTaskLinesVO1(OwnerId As Long, DepotId As Long, TpkId As Long) As List(Of VOB_PICKING_TASKLINES_VO1) Implements IServiceOutbound.GetListPickingTaskLinesVO1
        Return VobPickingTaskLinesVo1(TpkId, Nothing)
    End Function

    ''' <summary>
    ''' Item rows of the task, in the order the database returns them.
    ''' </summary>
    Public Function GetListPickingLineItemsVO1(OwnerId As Long, DepotId As Long, TpkId As Long) As List(Of VOB_PICKINGLINE_ITEMS_VO1) Implements IServiceOutbound.GetListPickingLineItemsVO1
        Using c As New ContextOutbound
            Return c.VOB_PICKINGLINE_ITEMS_VO1.Where(Function(l) l.TPK_ID = TpkId).ToList()
        End Using
    End Function

    ''' <summary>
    ''' Shared by the LINE2 and LINE3 calls to turn their output parameters into a
    ''' ProcessPickingLine. Check runs on the message before any output value is read.
    ''' </summary>
    Private Shared Function PickingLine(Msg As ObjectParameter, QtyDist As ObjectParameter, QtyDistTask As ObjectParameter, SkuOut As ObjectParameter) As ProcessPickingLine
        Check(Msg)
        ' A Nothing output becomes 0, so a missing QtyDist gives qty_collected 0D. A Nothing SKU
        ' becomes "" through Convert.ToString.
        Return New ProcessPickingLine With {.qty_collected = CDec(If(QtyDist.Value, 0)), .processqty_collected = CDec(If(QtyDistTask.Value, 0)), .Sku = Convert.ToString(SkuOut.Value)}
    End Function

    ''' <summary>
    ''' The LINE3 variant takes a Decimal quantity and reports its distributed quantities as both
    ''' collected and validated.
    ''' </summary>
    Public Function sp_process_picking_line3(OwnerId As Long, DepotId As Long, p_tpk_id As Long, p_mai_sku As String, p_qty As Decimal, p_username As String) As ProcessPickingLine Implements IServiceOutbound.sp_process_picking_line3
        Using c As New ContextOutbound
            Dim Msg = OutText("p_MSG"), QtyDist = OutText("p_QTY_DIST"), QtyDistTask = OutText("p_QTY_DIST_TASK"), SkuOut = OutText("p_MAI_SKU_OUT")
            c.PK_PICKING_SP_PROCESS_PICKING_LINE3(OwnerId, DepotId, p_tpk_id, p_mai_sku, p_qty, p_username, Msg, QtyDist, QtyDistTask, SkuOut)
            ' Here the quantities given back are the validated ones.
            Dim Line = PickingLine(Msg, QtyDist, QtyDistTask, SkuOut)
            ' Copies the collected figures into the validated ones. For example, p_QTY_DIST 5 and
            ' p_QTY_DIST_TASK 12 give qty_collected and qty_validated 5, and processqty_collected
            ' and processqty_validated 12.
            Line.qty_validated = Line.qty_collected : Line.processqty_validated = Line.processqty_collected
            Return Line
        End Using
    End Function

    ''' <summary>
    ''' The LINE2 variant takes a Long quantity. It fills only the collected figures; the validated
    ''' fields keep their default values.
    ''' </summary>
    Public Function sp_process_picking_line2(OwnerId As Long, DeportId As Long, p_tpk_id As Long, p_mai_sku As String, p_qty As Long, p_username As String) As ProcessPickingLine Implements IServiceOutbound.sp_process_picking_line2
        Using c As New ContextOutbound
            Dim Msg = OutText("p_MSG"), QtyDist = OutText("p_QTY_DIST"), QtyDistTask = OutText("p_QTY_DIST_TASK"), SkuOut = OutText("p_MAI_SKU_OUT")
            c.PK_PICKING_SP_PROCESS_PICKING_LINE2(OwnerId, DeportId, p_tpk_id, p_mai_sku, p_qty, p_username, Msg, QtyDist, QtyDistTask, SkuOut)
            ' Unlike LINE3, nothing is copied into the validated fields here.
            Return PickingLine(Msg, QtyDist, QtyDistTask, SkuOut)
        End Using
    End Function

    ''' <summary>
    ''' Runs the package procedure for the task through Run, which also provides m as its last
    ''' argument.
    ''' </summary>
    Public Sub sp_delete_picking_validate(OwnerId As Long, DepotId As Long, p_tpk_id As Long, p_username As String) Implements IServiceOutbound.sp_delete_picking_validate
        Run(Sub(c, m) c.PK_PICKING_SP_DELETE_PICKING_VALIDATE(OwnerId, DepotId, p_tpk_id, p_username, m))
    End Sub

    ''' <summary>
    ''' The location is given as a type string plus an id, both passed on unchanged to the package
    ''' procedure.
    ''' </summary>
    Public Sub sp_closelpn_pickingtask2(p_tpk_id As Long, p_location_type As String, p_location_id As Long, p_username As String) Implements IServiceOutbound.sp_closelpn_pickingtask2
        Run(Sub(c, m) c.PK_PICKING_SP_CLOSELPN_PICKINGTASK2(p_tpk_id, p_location_type, p_location_id, p_username, m))
    End Sub

    ''' <summary>Picks the item of the order without a task (unit for unit) and returns the LPN it went into.</summary>
    Public Function sp_create_picking_ufn(p_OBO_ID As Integer?, p_ITEM_CODE As String, p_LPN_CODE As String, p_QTY As Decimal?, p_OWNER_ID As Decimal?, p_DEPOT_ID As Decimal?, p_USER As String) As OutboundLine Implements IServiceOutbound.sp_create_picking_ufn
        ' Lpn is seeded with the given LPN code, or "" when none is given. The returned Lpn_Code
        ' is whatever value the parameter holds after the procedure call.
        Using c As New ContextOutbound
            Dim Lpn As New ObjectParameter("p_LPN_CODE", If(p_LPN_CODE, "")), Msg = OutText("p_MSG")
            c.PK_PICKING_SP_CREATE_PICKING_UFN2(p_OBO_ID, p_ITEM_CODE, Lpn, p_QTY, p_OWNER_ID, p_DEPOT_ID, p_USER, Msg)
            ' The message is checked before the LPN code is read, so the code is only returned
            ' when Check lets the call through.
            Check(Msg)
            Return New OutboundLine With {.Lpn_Code = Convert.ToString(Lpn.Value)}
        End Using
    End Function

    ''' <summary>
    ''' CInt narrows the order id to Integer. An id above Integer.MaxValue raises an
    ''' OverflowException before the procedure is reached.
    ''' </summary>
    Public Sub sp_close_outbound_tps(OwnerId As Long, DepotId As Long, p_OBO_ID As Long, p_username As String) Implements IServiceOutbound.sp_close_outbound_tps
        Run(Sub(c, m) c.PK_PICKING_SP_CLOSE_PICKING_UFN2(CInt(p_OBO_ID), OwnerId, DepotId, p_username, m))
    End Sub

    ''' <summary>
    ''' Passes the outbound id, owner, depot and user straight to the package procedure through Run.
    ''' </summary>
    Public Sub sp_outbound_complete(p_tob_id As Long, p_owner_id As Long, p_depot_id As Long, p_username As String) Implements IServiceOutbound.sp_outbound_complete
        Run(Sub(c, m) c.PK_OUTB_MAIN_SP_OUTBOUND_COMPLETE(p_tob_id, p_owner_id, p_depot_id, p_username, m))
    End Sub
#End Region

#Region "Users, owners and layout"
    ''' <summary>
    ''' Each report wrapper in this region opens its own context and returns the ReportsDao result
    ''' unchanged.
    ''' </summary>
    Public Function RptOutboundLinesProcessGetList(ProId As Long) As List(Of RPT_OUTBOUNDLINES_PROCESS_VO1) Implements IServiceOutbound.RptOutboundLinesProcessGetList
        Using c As New ContextOutbound
            Return New ReportsDao(c).RptOutboundLinesProcessGetList(ProId)
        End Using
    End Function

    ''' <summary>
    ''' Order lines of the process, as the ReportsDao returns them.
    ''' </summary>
    Public Function VobProcessOrderLineGetList(ProId As Long) As List(Of VOB_PROCESS_ORDERLINES_VO2) Implements IServiceOutbound.VobProcessOrderLineGetList
        Using c As New ContextOutbound
            Return New ReportsDao(c).VobProcessOrderLineGetList(ProId)
        End Using
    End Function

    ''' <summary>
    ''' Takes no filter; the list comes entirely from ReportsDao.GetResults.
    ''' </summary>
    Public Function TmtGetResults() As List(Of TMT_GET_RESULTS_VL) Implements IServiceOutbound.TmtGetResults
        Using c As New ContextOutbound
            Return New ReportsDao(c).GetResults()
        End Using
    End Function

    ''' <summary>
    ''' Outbound order lines of one process, filtered on PRO_ID only and returned unordered.
    ''' </summary>
    Public Function VobProcessOutOrderVo1GetCList(OwnerId As Long, DepotId As Long, ProcessId As Long) As List(Of VOB_PROCESS_OUTORDERLINES_VO2) Implements IServiceOutbound.VobProcessOutOrderVo1GetCList
        Using c As New ContextOutbound
            Return c.VOB_PROCESS_OUTORDERLINES_VO2.Where(Function(l) l.PRO_ID = ProcessId).ToList()
        End Using
    End Function

    ''' <summary>
    ''' Owner row looked up through the DAO's key lookup.
    ''' </summary>
    Public Function TmtOwnersGetById(OwnerId As Long) As TMT_OWNERS Implements IServiceOutbound.TmtOwnersGetById
        Using c As New ContextOutbound
            Return New TmtOwnersDao(c).GetByKey(OwnerId)
        End Using
    End Function

    ''' <summary>
    ''' DbSet.Find checks the context before the database and returns Nothing when no depot has this
    ''' key.
    ''' </summary>
    Public Function TmtDepotById(DepotId As Long) As TMT_DEPOTS Implements IServiceOutbound.TmtDepotById
        Using c As New ContextOutbound
            Return c.TMT_DEPOTS.Find(DepotId)
        End Using
    End Function

    ''' <summary>
    ''' Query builder shared by the terminal-user methods. Owner and depot always filter; User is a
    ''' substring match through Contains; LogType must match exactly. A null or empty User or
    ''' LogType leaves that filter off. The query is not executed here, so the caller must run it
    ''' before disposing c.
    ''' </summary>
    Private Shared Function TerminalUsers(c As ContextOutbound, OwnerId As Long, DepotId As Long, User As String, LogType As String) As IQueryable(Of VRP_TMCONNECTED_USERS_VO3)
        Dim q = c.VRP_TMCONNECTED_USERS_VO3.Where(Function(u) u.LOG_OWNER_ID = OwnerId AndAlso u.LOG_DEPOT_ID = DepotId)
        If Not String.IsNullOrEmpty(User) Then q = q.Where(Function(u) u.USR_NAME.Contains(User))
        If Not String.IsNullOrEmpty(LogType) Then q = q.Where(Function(u) u.LOG_LOG_TYPE = LogType)
        Return q
    End Function

    Public Function VrpTmConnectedUsersVo3GetOnlyTerminal(OwnerId As Long, DepotId As Long, SortExpression As String, Optional User As String = Nothing, Optional LogType As String = Nothing) As List(Of VRP_TMCONNECTED_USERS_VO3) Implements IServiceOutbound.VrpTmConnectedUsersVo3GetOnlyTerminal
        Using c As New ContextOutbound
            ' The filtered query runs inside Page, sorted by USR_NAME unless a sort expression is
            ' given.
            Return Page(TerminalUsers(c, OwnerId, DepotId, User, LogType), 0, 0, If(String.IsNullOrEmpty(SortExpression), "USR_NAME", SortExpression))
        End Using
    End Function

    ''' <summary>
    ''' Returns the same rows as VrpTmConnectedUsersVo3GetOnlyTerminal, converted to a DataTable by
    ''' the shared utility.
    ''' </summary>
    Public Function VrpTmConnectedUsersVo3GetOnlyTerminalDt(OwnerId As Long, DepotId As Long, SortExpression As String, Optional User As String = Nothing, Optional LogType As String = Nothing) As DataTable Implements IServiceOutbound.VrpTmConnectedUsersVo3GetOnlyTerminalDt
        Return TorreVo.CCLUtilidades.ToDataTable(VrpTmConnectedUsersVo3GetOnlyTerminal(OwnerId, DepotId, SortExpression, User, LogType))
    End Function

    ''' <summary>
    ''' Applies the same owner, depot, user-substring and log-type rules as TerminalUsers, but to
    ''' the VO2 view. The rules are written inline here because it is a different entity type.
    ''' </summary>
    Public Function VrpConnectedUsersVo2GetAllUsers(OwnerId As Long, DepotId As Long, SortExpression As String, Optional User As String = Nothing, Optional LogType As String = Nothing) As List(Of VRP_CONNECTED_USERS_VO2) Implements IServiceOutbound.VrpConnectedUsersVo2GetAllUsers
        Using c As New ContextOutbound
            Dim q = c.VRP_CONNECTED_USERS_VO2.Where(Function(u) u.LOG_OWNER_ID = OwnerId AndAlso u.LOG_DEPOT_ID = DepotId)
            If Not String.IsNullOrEmpty(User) Then q = q.Where(Function(u) u.USR_NAME.Contains(User))
            If Not String.IsNullOrEmpty(LogType) Then q = q.Where(Function(u) u.LOG_LOG_TYPE = LogType)
            Return Page(q, 0, 0, If(String.IsNullOrEmpty(SortExpression), "USR_NAME", SortExpression))
        End Using
    End Function

    ''' <summary>
    ''' Only users not marked deleted ("N") whose task type code matches exactly, sorted by user
    ''' name.
    ''' </summary>
    Public Function VscUsersTaskVo1GetList(OwnerId As Long, DepotId As Long, TaskTypeCode As String) As List(Of VSC_USERS_TASKS_VO1) Implements IServiceOutbound.VscUsersTaskVo1GetList
        Using c As New ContextOutbound
            Return c.VSC_USERS_TASKS_VO1.Where(Function(u) u.TTU_OWNER_ID = OwnerId AndAlso u.TTU_DEPOT_ID = DepotId AndAlso u.TTT_CODE = TaskTypeCode AndAlso u.USR_DELETED = "N").OrderBy(Function(u) u.USR_NAME).ToList()
        End Using
    End Function

    ''' <summary>The names of the resources the user's groups grant.</summary>
    Public Function TscResourcesByUserList(UName As String) As List(Of String) Implements IServiceOutbound.TscResourcesByUserList
        Using c As New ContextOutbound
            ' Follows user to group membership, to group resources, to resource; every link must
            ' be flagged "N". Distinct removes repeats when two groups grant the same resource, so
            ' groups A and B both granting X yield one "X".
            Return (From u In c.TSC_USERS
                    Join gm In c.TSC_GROUP_MEMBERS On gm.GRM_MEMBER_ID Equals u.USR_ID
                    Join gr In c.TSC_GROUP_RESOURCES On gr.GRR_GROUP_ID Equals gm.GRM_GROUP_ID
                    Join r In c.TSC_RESOURCES On r.RSC_ID Equals gr.GRR_RESOURCE_ID
                    Where u.USR_NAME = UName AndAlso u.USR_DELETED = "N" AndAlso gm.GRM_DELETED = "N" AndAlso gr.GRR_DELETED = "N" AndAlso r.RSC_DELETED = "N"
                    Select r.RSC_NAME).Distinct().ToList()
        End Using
    End Function

    Public Function TmtItemListValuesGetCList(ItemListId As Long) As List(Of TMT_ITEMSLIST_VALUES_VL) Implements IServiceOutbound.TmtItemListValuesGetCList
        Using c As New ContextOutbound
            ' Ordering by ILV_CODE happens in the database, while the projection runs in memory
            ' after the first ToList. ILV_CODE only decides the order; just the id and description
            ' are kept.
            Return c.VMT_ITEMLIST_VALUES_VO1.Where(Function(v) v.ILV_LIST_ID = ItemListId).OrderBy(Function(v) v.ILV_CODE).ToList() _
                .Select(Function(v) New TMT_ITEMSLIST_VALUES_VL With {.ILV_ID = v.ILV_ID, .ILV_DESCRIPTION = v.ILV_DESCRIPTION}).ToList()
        End Using
    End Function

    ''' <summary>The kinds of item specification: none, a typed value (T) or a value from a list (L).</summary>
    Public Function TmtItemsSpecList() As List(Of TMT_SPECS_VL) Implements IServiceOutbound.TmtItemsSpecList
        ' The resource set is opened from the embedded language file and disposed after the three
        ' descriptions are read. The list order is fixed: the placeholder with code "", then T,
        ' then L.
        Using Lang As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Return New List(Of TMT_SPECS_VL) From {
                New TMT_SPECS_VL With {.CODE = "", .DESCRIPTION = Lang.GetString("DdlFirstValueName")},
                New TMT_SPECS_VL With {.CODE = "T", .DESCRIPTION = Lang.GetString("TmtItemSpecsTextValue")},
                New TMT_SPECS_VL With {.CODE = "L", .DESCRIPTION = Lang.GetString("TmtItemSpecsListValue")}}
        End Using
    End Function

    Public Function TmtItemListsGetCList(OwnerId As Long) As List(Of TMT_ITEM_LISTS_VL) Implements IServiceOutbound.TmtItemListsGetCList
        Using c As New ContextOutbound
            ' Non-deleted lists of the owner ordered by name. As with the list values, the
            ' projection to the VL type runs in memory after ToList.
            Return c.TMT_ITEM_LISTS.Where(Function(l) l.ITL_OWNER_ID = OwnerId AndAlso l.ITL_DELETED = "N").OrderBy(Function(l) l.ITL_NAME).ToList() _
                .Select(Function(l) New TMT_ITEM_LISTS_VL With {.ITL_ID = l.ITL_ID, .ITL_NAME = l.ITL_NAME}).ToList()
        End Using
    End Function

    ''' <summary>
    ''' Shared by the list and count methods so both apply identical filters and a page never
    ''' disagrees with its total. The code is a substring match, the state an exact one, and each is
    ''' skipped when null or empty.
    ''' </summary>
    Private Shared Function RacksQuery(c As ContextOutbound, DepotId As Long, RcpCode As String, RcpState As String) As IQueryable(Of VLY_RACK_POSITIONS_VO1)
        Dim q = c.VLY_RACK_POSITIONS_VO1.Where(Function(r) r.RCP_DEPOT_ID = DepotId)
        If Not String.IsNullOrEmpty(RcpCode) Then q = q.Where(Function(r) r.RCP_CODE.Contains(RcpCode))
        If Not String.IsNullOrEmpty(RcpState) Then q = q.Where(Function(r) r.RCP_STATE = RcpState)
        Return q
    End Function

    Public Function VlyRackPositionsVo1GetByFilter(DepotId As Long, Skip As Long, Take As Long, SortExpression As String, Optional RcpCode As String = Nothing, Optional RcpState As String = Nothing) As List(Of VLY_RACK_POSITIONS_VO1) Implements IServiceOutbound.VlyRackPositionsVo1GetByFilter
        Using c As New ContextOutbound
            ' Skip and Take go to Page as given; the default sort is RCP_CODE.
            Return Page(RacksQuery(c, DepotId, RcpCode, RcpState), Skip, Take, If(String.IsNullOrEmpty(SortExpression), "RCP_CODE", SortExpression))
        End Using
    End Function

    Public Function VlyRackPositionsVo1GetCountByFilter(DepotId As Long, Optional RcpCode As String = Nothing, Optional RcpState As String = Nothing) As Long Implements IServiceOutbound.VlyRackPositionsVo1GetCountByFilter
        Using c As New ContextOutbound
            ' Counts through the same RacksQuery filters that VlyRackPositionsVo1GetByFilter
            ' pages.
            Return RacksQuery(c, DepotId, RcpCode, RcpState).LongCount()
        End Using
    End Function

    Public Function TlyLocationStatesGetCList() As List(Of TLY_LOCATION_STATES_VL) Implements IServiceOutbound.TlyLocationStatesGetCList
        Using c As New ContextOutbound
            ' Sorted by description in the database, then reduced in memory to code and
            ' description.
            Return c.TLY_LOCATION_STATES.OrderBy(Function(s) s.LST_DESCRIPTION).ToList() _
                .Select(Function(s) New TLY_LOCATION_STATES_VL With {.LST_CODE = s.LST_CODE, .LST_DESCRIPTION = s.LST_DESCRIPTION}).ToList()
        End Using
    End Function

    Public Function LpnStatesGetCList() As List(Of TMT_LPNS_STATES_VL) Implements IServiceOutbound.LpnStatesGetCList
        Using c As New ContextOutbound
            ' Same pattern as the location states: ordered by description in the database,
            ' projected to code and description afterwards.
            Return c.TMT_LPNS_STATES.OrderBy(Function(s) s.LPS_DESCRIPTION).ToList() _
                .Select(Function(s) New TMT_LPNS_STATES_VL With {.LPS_CODE = s.LPS_CODE, .LPS_DESCRIPTION = s.LPS_DESCRIPTION}).ToList()
        End Using
    End Function

    Public Function TinLpnsGetByFilter(OwnerId As Long, DepotId As Long, CurrentIndex As Long, Range As Long, SortExpression As String, Optional Code As String = Nothing) As List(Of TIN_LPNS) Implements IServiceOutbound.TinLpnsGetByFilter
        Using c As New ContextOutbound
            ' Code Is Nothing is evaluated inside the query, so a null Code turns the code filter
            ' off. Otherwise LPN_CODE must contain it. Deleted LPNs ("Y" or anything other than
            ' "N") never appear.
            Dim q = c.TIN_LPNS.Where(Function(l) l.LPN_OWNER_ID = OwnerId AndAlso l.LPN_DEPOT_ID = DepotId AndAlso l.LPN_DELETED = "N" AndAlso (Code Is Nothing OrElse l.LPN_CODE.Contains(Code)))
            Return Page(q, CurrentIndex, Range, If(String.IsNullOrEmpty(SortExpression), "LPN_CODE", SortExpression))
        End Using
    End Function

    Public Function TinLpnsGetCountByFilter(OwnerId As Long, DepotId As Long, Optional Code As String = Nothing) As Long Implements IServiceOutbound.TinLpnsGetCountByFilter
        Using c As New ContextOutbound
            ' The predicate repeats the one in TinLpnsGetByFilter, so the count matches the list
            ' only while the two stay identical.
            Return c.TIN_LPNS.LongCount(Function(l) l.LPN_OWNER_ID = OwnerId AndAlso l.LPN_DEPOT_ID = DepotId AndAlso l.LPN_DELETED = "N" AndAlso (Code Is Nothing OrElse l.LPN_CODE.Contains(Code)))
        End Using
    End Function

    Public Function TinLanesGetByFilter(OwnerId As Long, DepotId As Long, Skip As Long, Take As Long, SortExpression As String, Optional Code As String = Nothing) As List(Of TLY_LANES) Implements IServiceOutbound.TinLanesGetByFilter
        Using c As New ContextOutbound
            ' Lanes are filtered by depot and the optional code substring, using the same null
            ' test as the LPN filter.
            Dim q = c.TLY_LANES.Where(Function(l) l.LAN_DEPOT_ID = DepotId AndAlso (Code Is Nothing OrElse l.LAN_CODE.Contains(Code)))
            Return Page(q, Skip, Take, If(String.IsNullOrEmpty(SortExpression), "LAN_CODE", SortExpression))
        End Using
    End Function

    Public Function TinLanesGetCountByFilter(OwnerId As Long, DepotId As Long, Optional Code As String = Nothing) As Long Implements IServiceOutbound.TinLanesGetCountByFilter
        Using c As New ContextOutbound
            ' Uses the same predicate as TinLanesGetByFilter so the count and the paged list
            ' agree.
            Return c.TLY_LANES.LongCount(Function(l) l.LAN_DEPOT_ID = DepotId AndAlso (Code Is Nothing OrElse l.LAN_CODE.Contains(Code)))
        End Using
    End Function

    ''' <summary>The rack heights the depot's positions have; Height narrows to one.</summary>
    Public Function TlyRackPositionsGetByHeights(OwnerId As Long, DepotId As Long, Optional Height As Decimal = Nothing) As List(Of TLY_RACK_POSITIONS_HEIGHT_VL) Implements IServiceOutbound.TlyRackPositionsGetByHeights
        Using c As New ContextOutbound
            ' Height is a Decimal whose default is 0, so 0 means every height. Distinct heights
            ' are sorted in the database, then formatted with the current culture. Heights 1.2,
            ' 2.5 and 1.2 yield two entries, each with CODE and DESCRIPTION equal.
            Return c.TLY_RACK_POSITIONS.Where(Function(r) r.RCP_DEPOT_ID = DepotId AndAlso r.RCP_DELETED = "N" AndAlso (Height = 0 OrElse r.RCP_HEIGHT = Height)) _
                .Select(Function(r) r.RCP_HEIGHT).Distinct().OrderBy(Function(h) h).ToList() _
                .Select(Function(h) New TLY_RACK_POSITIONS_HEIGHT_VL With {.CODE = Convert.ToString(h), .DESCRIPTION = Convert.ToString(h)}).ToList()
        End Using
    End Function

    Public Function TlyTrafficAreasGetList(DepotId As Long) As List(Of TLY_TRAFFIC_AREAS) Implements IServiceOutbound.TlyTrafficAreasGetList
        Using c As New ContextOutbound
            ' Traffic areas carry no depot of their own, so the depot is reached through the
            ' section each area belongs to.
            Return (From a In c.TLY_TRAFFIC_AREAS Join s In c.TLY_SECTIONS On s.SEC_ID Equals a.TRA_SECTION_ID
                    Where s.SEC_DEPOT_ID = DepotId Order By a.TRA_DESCRIPTION Select a).ToList()
        End Using
    End Function

    Public Function TlyPlatFormsGetListByDepot(DepotId As Long) As List(Of TLY_PLATFORMS) Implements IServiceOutbound.TlyPlatFormsGetListByDepot
        Using c As New ContextOutbound
            ' The depot is read from the platform area through the join, and only platforms
            ' flagged "N" are kept; results are sorted by description.
            Return (From p In c.TLY_PLATFORMS Join a In c.TLY_PLATFORMS_AREAS On a.PTA_ID Equals p.PTF_PTFAREA_ID
                    Where a.PTA_DEPOT_ID = DepotId AndAlso p.PTF_DELETED = "N" Order By p.PTF_DESCRIPTION Select p).ToList()
        End Using
    End Function

    Public Function GetListProcessTypes(OwnerId As Integer, DepotId As Long) As List(Of VOB_PROCESS_ORDER_TYPES_VO1) Implements IServiceOutbound.GetListProcessTypes
        Using c As New ContextOutbound
            ' Process order types of the owner and depot, sorted by name.
            Return c.VOB_PROCESS_ORDER_TYPES_VO1.Where(Function(t) t.POT_OWNER_ID = OwnerId AndAlso t.POT_DEPOT_ID = DepotId).OrderBy(Function(t) t.POT_NAME).ToList()
        End Using
    End Function

    ''' <summary>The report layout (.rdlc name) the owner and depot print the document Code with.</summary>
    Public Function TmtDocumentFilGetList(OwnerId As Long, DepotId As Long, Code As String) As String Implements IServiceOutbound.TmtDocumentFilGetList
        Using c As New ContextOutbound
            ' FirstOrDefault returns Nothing when no non-deleted file is configured. When several
            ' rows match, nothing in the query decides which one is returned.
            Return c.TMT_DOCUMENT_FILES.Where(Function(d) d.DOF_OWNER_ID = OwnerId AndAlso d.DOF_DEPOT_ID = DepotId AndAlso d.DOF_CODE = Code AndAlso d.DOF_DELETED = "N").Select(Function(d) d.DOF_FILENAME).FirstOrDefault()
        End Using
    End Function
#End Region

#Region "Labels and cartonization (package procedures that select their rows)"
    ''' <summary>
    ''' Each package procedure's result is reduced to the first column of every row, in row order.
    ''' Other columns are ignored, a DBNull cell becomes "", and an empty table gives an empty list.
    ''' </summary>
    Private Shared Function Lines(dt As DataTable) As List(Of String)
        Return dt.Rows.Cast(Of DataRow)().Select(Function(r) Convert.ToString(r(0))).ToList()
    End Function

    Public Function GetOutboundLabels(OwnerId As Long, DepotId As Long, PackingSlipId As Long) As List(Of String) Implements IServiceOutbound.GetOutboundLabels
        Using c As New ContextOutbound
            ' The label procedures are called by name through Table, with their parameters bound
            ' by name through InArg.
            Return Lines(Table(c, "PK_LABELS.SP_OUTBOUND_LABELS", InArg("p_owner_id", OwnerId), InArg("p_depot_id", DepotId), InArg("p_tps_id", PackingSlipId)))
        End Using
    End Function

    Public Function GetOutboundTaskPickingLabels(OwnerId As Long, DepotId As Long, TaskId As String) As List(Of String) Implements IServiceOutbound.GetOutboundTaskPickingLabels
        Using c As New ContextOutbound
            ' TaskId is a string passed as p_tsk_ids, so the ids of several tasks can go in one
            ' value.
            Return Lines(Table(c, "PK_LABELS.SP_OUTBOUND_TASK_PICKING_LABELS", InArg("p_owner_id", OwnerId), InArg("p_depot_id", DepotId), InArg("p_tsk_ids", TaskId)))
        End Using
    End Function

    Public Function GetOutboundPackingSlipLabels(OwnerId As Long, DepotId As Long, TpsId As String) As List(Of String) Implements IServiceOutbound.GetOutboundPackingSlipLabels
        Using c As New ContextOutbound
            ' Like the task labels, the packing slip ids arrive as one string in p_tps_ids.
            Return Lines(Table(c, "PK_LABELS.SP_OUTBOUND_PACKINGSLIP_LABELS", InArg("p_owner_id", OwnerId), InArg("p_depot_id", DepotId), InArg("p_tps_ids", TpsId)))
        End Using
    End Function

    Public Function GetOutboundDispatchLabels(OwnerId As Long, DepotId As Long, p_keys As String, p_username As String) As List(Of String) Implements IServiceOutbound.GetOutboundDispatchLabels
        Using c As New ContextOutbound
            ' The dispatch labels also take the user name, after the keys string.
            Return Lines(Table(c, "PK_LABELS.SP_OUTBOUND_DISPATCH_LABELS", InArg("p_owner_id", OwnerId), InArg("p_depot_id", DepotId), InArg("p_keys", p_keys), InArg("p_username", p_username)))
        End Using
    End Function

    ''' <summary>Generates the labels of the process's cases (they are kept for printing).</summary>
    Public Sub SpLabelGeneration(ProcessId As Integer) Implements IServiceOutbound.SpLabelGeneration
        Using c As New ContextOutbound
            ' The returned table is discarded; the call is made only for its effect on the
            ' database.
            Table(c, "PK_LABELS.SP_LABEL_GENERATION", InArg("p_process_id", ProcessId))
        End Using
    End Sub

    Public Function sp_label_outboundorder(OwnerId As Long, DepotId As Long, p_obo_id As Long, p_ool_id As Long, p_qty As Long, p_username As String) As String Implements IServiceOutbound.sp_label_outboundorder
        Using c As New ContextOutbound
            ' Returns the DAO's string unchanged; the DAO method name is used as it stands.
            Return New TobOutboundOrdersDao(c).sp_label_ouboundorder(OwnerId, DepotId, p_obo_id, p_ool_id, p_qty, p_username)
        End Using
    End Function

    Public Function sp_label_packinglist(p_process_id As Integer, p_tpk_id As Integer?, p_tpl_id As Integer?, p_username As String) As String Implements IServiceOutbound.sp_label_packinglist
        Using c As New ContextOutbound
            ' The task and line ids are nullable and passed as given, together with the process id
            ' and user.
            Return New PrintersDao(c).sp_label_packinglist(p_process_id, p_tpk_id, p_tpl_id, p_username)
        End Using
    End Function

    Public Function sp_group_process_orders(OwnerId As Long, DepotId As Long, p_process_order_type_id As Long, p_ordertype_id As Long?, p_process_stage_type As String, p_process_stage_id As Long, p_username As String) As String Implements IServiceOutbound.sp_group_process_orders
        Using c As New ContextOutbound
            ' Groups the orders of the stage through the DAO and returns its string result.
            Return New TobOutboundOrdersDao(c).sp_group_process_orders(OwnerId, DepotId, p_process_order_type_id, p_ordertype_id, p_process_stage_type, p_process_stage_id, p_username)
        End Using
    End Function

    ''' <summary>
    ''' Builds the argument list in a fixed order: owner, depot, the procedure-specific extras,
    ''' sort, skip, take, and the count output last. For example, the cajas call sends owner, depot,
    ''' p_process_id, p_orders, sort, skip, take, p_count_rows.
    ''' </summary>
    Private Shared Function Paged(c As ContextOutbound, Procedure As String, OwnerId As Long, DepotId As Long, Skip As Long, Take As Long, SortExpression As String, ByRef p_count_rows As Decimal, ParamArray More As Oracle.DataAccess.Client.OracleParameter()) As DataTable
        Dim Args As New List(Of Oracle.DataAccess.Client.OracleParameter) From {InArg("p_owner_id", OwnerId), InArg("p_depot_id", DepotId)}
        Args.AddRange(More)
        Args.AddRange({InArg("p_sort_expression", SortExpression), InArg("p_skip", Skip), InArg("p_take", Take)})
        Dim Count = OutArg("p_count_rows")
        Args.Add(Count)
        Dim dt = Table(c, Procedure, Args.ToArray())
        ' The output is read only after Table has run the procedure. A DBNull or Nothing count
        ' becomes 0, so p_count_rows always holds a number.
        p_count_rows = CDec(If(IsDBNull(Count.Value) OrElse Count.Value Is Nothing, 0, Count.Value))
        Return dt
    End Function

    Public Function sp_cartonizacion_cxs_vo1(OwnerId As Long, DeportId As Long, Skip As Long, Take As Long, SortExpression As String, ByRef p_count_rows As Decimal, p_process_id As Long) As DataTable Implements IServiceOutbound.sp_cartonizacion_cxs_vo1
        Using c As New ContextOutbound
            ' The DeportId parameter is what fills p_depot_id.
            Return Paged(c, "PK_CARTONIZACION.SP_CARTONIZACION_CXS_VO1", OwnerId, DeportId, Skip, Take, SortExpression, p_count_rows, InArg("p_process_id", p_process_id))
        End Using
    End Function

    Public Function sp_process_crtn_cxs_vo3(OwnerId As Long, DeportId As Long, Skip As Long, Take As Long, SortExpression As String, ByRef p_count_rows As Decimal, p_process_id As Long) As DataTable Implements IServiceOutbound.sp_process_crtn_cxs_vo3
        Using c As New ContextOutbound
            ' Same paging contract as the cartonization list, over the VO3 procedure.
            Return Paged(c, "PK_CARTONIZACION.SP_PROCESS_CRTN_CXS_VO3", OwnerId, DeportId, Skip, Take, SortExpression, p_count_rows, InArg("p_process_id", p_process_id))
        End Using
    End Function

    Public Function GetListCxsVo3(Pro_Id As Long) As DataTable Implements IServiceOutbound.GetListCxsVo3
        Using c As New ContextOutbound
            ' Unpaged counterpart of sp_process_crtn_cxs_vo3: only the process id is sent and no
            ' row count comes back.
            Return Table(c, "PK_CARTONIZACION.SP_LIST_CXS_VO3", InArg("p_process_id", Pro_Id))
        End Using
    End Function

    Public Function sp_cartonizacion_cxs_cajas(OwnerId As Long, DeportId As Long, Skip As Long, Take As Long, SortExpression As String, ByRef p_count_rows As Decimal, p_process_id As Long, p_orders As String) As DataTable Implements IServiceOutbound.sp_cartonizacion_cxs_cajas
        Using c As New ContextOutbound
            ' p_orders goes between the process id and the sort arguments, because Paged inserts
            ' the extras right after owner and depot.
            Return Paged(c, "PK_CARTONIZACION.SP_CARTONIZACION_CXS_CAJAS", OwnerId, DeportId, Skip, Take, SortExpression, p_count_rows, InArg("p_process_id", p_process_id), InArg("p_orders", p_orders))
        End Using
    End Function

    Public Function sp_cartonizacion_cxs_saldos(OwnerId As Long, DeportId As Long, Skip As Long, Take As Long, SortExpression As String, ByRef p_count_rows As Decimal, p_process_id As Long, p_orders As String) As DataTable Implements IServiceOutbound.sp_cartonizacion_cxs_saldos
        Using c As New ContextOutbound
            ' Mixed-case (saldos) rows, with the same argument layout as the full-case call.
            Return Paged(c, "PK_CARTONIZACION.SP_CARTONIZACION_CXS_SALDOS", OwnerId, DeportId, Skip, Take, SortExpression, p_count_rows, InArg("p_process_id", p_process_id), InArg("p_orders", p_orders))
        End Using
    End Function

    Public Function sp_cartonizacion_cxs_imprimir_cajas(OwnerId As Long, DepotId As Long, Id As String, p_username As String) As List(Of String) Implements IServiceOutbound.sp_cartonizacion_cxs_imprimir_cajas
        Using c As New ContextOutbound
            ' Id is sent as p_ids; the first column of each returned row becomes one line of print
            ' output.
            Return Lines(Table(c, "PK_CARTONIZACION.SP_CARTONIZACION_CXS_IMPRIMIR_CAJAS", InArg("p_owner_id", OwnerId), InArg("p_depot_id", DepotId), InArg("p_ids", Id), InArg("p_username", p_username)))
        End Using
    End Function

    Public Function sp_cartonizacion_cxs_imprimir_saldos(OwnerId As Long, DepotId As Long, Id As String, p_username As String) As List(Of String) Implements IServiceOutbound.sp_cartonizacion_cxs_imprimir_saldos
        Using c As New ContextOutbound
            ' Here the Id string is sent as p_orders rather than p_ids.
            Return Lines(Table(c, "PK_CARTONIZACION.SP_CARTONIZACION_CXS_IMPRIMIR_SALDOS", InArg("p_owner_id", OwnerId), InArg("p_depot_id", DepotId), InArg("p_orders", Id), InArg("p_username", p_username)))
        End Using
    End Function

    ''' <summary>Numbers the full cases (cajas) of the process in the order the grid shows them.</summary>
    Public Sub sp_labels_crtn_cs_ff(ProcessId As Integer, SortExpression As String) Implements IServiceOutbound.sp_labels_crtn_cs_ff
        Using c As New ContextOutbound
            ' The sort expression is passed so the numbering follows the grid's order. The
            ' returned table is discarded.
            Table(c, "PK_CARTONIZACION.SP_LABELS_CRTN_CS_FF", InArg("p_process_id", ProcessId), InArg("p_sort_expression", SortExpression))
        End Using
    End Sub

    ''' <summary>Numbers the mixed cases (saldos) of the process in the order the grid shows them.</summary>
    Public Sub sp_labels_crtn_cm_ff(ProcessId As Integer, SortExpression As String) Implements IServiceOutbound.sp_labels_crtn_cm_ff
        Using c As New ContextOutbound
            ' Same as the full-case numbering, but run through the CM procedure.
            Table(c, "PK_CARTONIZACION.SP_LABELS_CRTN_CM_FF", InArg("p_process_id", ProcessId), InArg("p_sort_expression", SortExpression))
        End Using
    End Sub

    ''' <summary>The EDI invoice file text (EDIFACT) of the orders; IdsCode names the format.</summary>
    Public Function GetOrders_Edi_Factura(OwnerId As Long, DepotId As Long, IdsCode As String, Invoice As String) As String Implements IServiceOutbound.GetOrders_Edi_Factura
        Using c As New ContextOutbound
            ' Rows are joined with CRLF and no trailing line break, so rows "A" and "B" give "A"
            ' CRLF "B"; no rows give "".
            Return String.Join(vbCrLf, Lines(Table(c, "PK_EDI.SP_ORDERS_EDI_FACTURA", InArg("p_owner_id", OwnerId), InArg("p_depot_id", DepotId), InArg("p_ids_code", IdsCode), InArg("p_invoice", Invoice))))
        End Using
    End Function

    Public Function GetOrders_ExportTextFile(OwnerId As Long, DepotId As Long, IdsCode As String, Pro_Id As String) As String Implements IServiceOutbound.GetOrders_ExportTextFile
        Using c As New ContextOutbound
            ' Builds the export text file the same way, one row per line, with the process id sent
            ' as a string.
            Return String.Join(vbCrLf, Lines(Table(c, "PK_EDI.SP_ORDERS_EXPORT_TEXTFILE", InArg("p_owner_id", OwnerId), InArg("p_depot_id", DepotId), InArg("p_ids_code", IdsCode), InArg("p_pro_id", Pro_Id))))
        End Using
    End Function
#End Region

#Region "Picking by reader (validation by case)"
    Public Function sp_process_rqf_vo1(p_owner_id As Long, p_depot_id As Long, p_process_id As Long) As DataTable Implements IServiceOutbound.sp_process_rqf_vo1
        Using c As New ContextOutbound
            ' Unpaged call; the table comes back exactly as the procedure selects it.
            Return Table(c, "PK_PICKING_AUDIT.SP_PROCESS_RQF_VO1", InArg("p_owner_id", p_owner_id), InArg("p_depot_id", p_depot_id), InArg("p_process_id", p_process_id))
        End Using
    End Function

    Public Function sp_qry_process_tasks_vo1(p_owner_id As Long, p_depot_id As Long, p_process_id As Long, p_rul_qty_function As Long, ByRef p_count_rows As Long, p_sort_expression As String, p_skip As Long, p_take As Long) As DataTable Implements IServiceOutbound.sp_qry_process_tasks_vo1
        Using c As New ContextOutbound
            Dim Count As Decimal
            ' Paged keeps the count in a Decimal local. Note that skip, take and sort are passed
            ' in Paged's order, not in the order of this method's own parameters.
            Dim dt = Paged(c, "PK_PICKING_AUDIT.SP_QRY_PROCESS_TASKS_VO1", p_owner_id, p_depot_id, p_skip, p_take, p_sort_expression, Count, InArg("p_process_id", p_process_id), InArg("p_rul_qty_function", p_rul_qty_function))
            ' CLng turns the Decimal count into the Long ByRef result.
            p_count_rows = CLng(Count)
            Return dt
        End Using
    End Function

    Public Function sp_qry_process_tasklines_vo1(p_owner_id As Long, p_depot_id As Long, p_tpk_ids As String, ByRef p_count_rows As Long, p_sort_expression As String, p_skip As Long, p_take As Long) As DataTable Implements IServiceOutbound.sp_qry_process_tasklines_vo1
        Using c As New ContextOutbound
            Dim Count As Decimal
            ' The task ids arrive as one string, and the same count conversion follows.
            Dim dt = Paged(c, "PK_PICKING_AUDIT.SP_QRY_PROCESS_TASKLINES_VO1", p_owner_id, p_depot_id, p_skip, p_take, p_sort_expression, Count, InArg("p_tpk_ids", p_tpk_ids))
            p_count_rows = CLng(Count)
            Return dt
        End Using
    End Function

    ''' <summary>Audits one read of the SKU against the tasks; the row selected back gives the counts.</summary>
    Public Function sp_audit_picking_tasks(p_owner_id As Long, p_depot_id As Long, p_tpk_ids As String, p_RUL_QTY_FUNCTION As Decimal, p_mai_sku As String, p_qty As Decimal, p_username As String) As ProcessPickingLine Implements IServiceOutbound.sp_audit_picking_tasks
        Using c As New ContextOutbound
            ' Msg is an output parameter that is read after the procedure has run.
            Dim Msg = OutArg("p_msg")
            Dim dt = Table(c, "PK_PICKING_AUDIT.SP_AUDIT_PICKING_TASKS", InArg("p_owner_id", p_owner_id), InArg("p_depot_id", p_depot_id), InArg("p_tpk_ids", p_tpk_ids), InArg("p_rul_qty_function", p_RUL_QTY_FUNCTION), InArg("p_mai_sku", p_mai_sku), InArg("p_qty", p_qty), InArg("p_username", p_username), Msg)
            ' Any message other than the exact text EXIT_SUCCESS throws, with the message as the
            ' exception text; a Nothing message becomes "" and throws as well.
            If Not "EXIT_SUCCESS".Equals(Convert.ToString(Msg.Value)) Then Throw New Exception(Convert.ToString(Msg.Value))
            ' Only the first row is read; a table with no rows makes this index throw an
            ' IndexOutOfRangeException.
            Dim r = dt.Rows(0)
            ' Every column goes through CDec, so a DBNull in any quantity column throws an
            ' InvalidCastException. The field names are used as they stand.
            Return New ProcessPickingLine With {.qty_validated = CDec(r("QTY_VALIDATED")), .processqty_validated = CDec(r("PROCESSQTY_VALIDATED")),
                                                .qty_validaded_pck = CDec(r("QTY_VALIDATED_PCK")), .processqty_validaded_pck = CDec(r("PROCESSQTY_VALIDATED_PCK")),
                                                .qty_collected = CDec(r("QTY_COLLECTED")), .processqty_collected = CDec(r("PROCESSQTY_COLLECTED")),
                                                .qty_collected_pck = CDec(r("QTY_COLLECTED_PCK")), .processqty_collected_pck = CDec(r("PROCESSQTY_COLLECTED_PCK")),
                                                .Sku = Convert.ToString(r("MAI_SKU")), .Complete = Convert.ToString(r("COMPLETE"))}
        End Using
    End Function
#End Region

#Region "Order planning"
    ''' <summary>
    ''' Skip and Take default to 0 through Nothing and are handed to the DAO as they are, together
    ''' with the sort.
    ''' </summary>
    Public Function TobOrderPlanningGetList(OwnerId As Long, DepotId As Long, Name As String, OrderPlanningType As Long, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VOB_ORDERS_PLANNING_VO1) Implements IServiceOutbound.TobOrderPlanningGetList
        Using c As New ContextOutbound
            Return New TobOrdersPlanningDao(c).GetList(OwnerId, DepotId, Name, OrderPlanningType, Skip, Take, SortExpression)
        End Using
    End Function

    ''' <summary>
    ''' The count uses the same owner, depot, name and type filters as TobOrderPlanningGetList.
    ''' </summary>
    Public Function TobOrderPlanningGetListCount(OwnerId As Long, DepotId As Long, Name As String, OrderPlanningType As Long) As Long Implements IServiceOutbound.TobOrderPlanningGetListCount
        Using c As New ContextOutbound
            Return New TobOrdersPlanningDao(c).GetListCount(OwnerId, DepotId, Name, OrderPlanningType)
        End Using
    End Function

    ''' <summary>
    ''' Returns the Long the DAO's Create produces for the new planning.
    ''' </summary>
    Public Function TobOrderPlanningCreate(o As TOB_ORDERS_PLANNING, UName As String) As Long Implements IServiceOutbound.TobOrderPlanningCreate
        Using c As New ContextOutbound
            Return New TobOrdersPlanningDao(c).Create(o, UName)
        End Using
    End Function

    ''' <summary>
    ''' Deletes the planning through the DAO, which also receives the user name.
    ''' </summary>
    Public Sub TobOrderPlanningDelete(Id As Long, UName As String) Implements IServiceOutbound.TobOrderPlanningDelete
        Using c As New ContextOutbound
            Call New TobOrdersPlanningDao(c).Delete(Id, UName)
        End Using
    End Sub

    ''' <summary>
    ''' Returns the same object that was passed in, so any change the DAO's Update makes to it is
    ''' visible to the caller.
    ''' </summary>
    Public Function TobOrderPlanningUpdate(o As TOB_ORDERS_PLANNING, UName As String) As TOB_ORDERS_PLANNING Implements IServiceOutbound.TobOrderPlanningUpdate
        Using c As New ContextOutbound
            Call New TobOrdersPlanningDao(c).Update(o, UName)
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Items of the planning type drop-down, as the DAO builds them.
    ''' </summary>
    Public Function TobOrderPlanningTypeGetDropDownList() As List(Of DropDownListItem) Implements IServiceOutbound.TobOrderPlanningTypeGetDropDownList
        Using c As New ContextOutbound
            Return New TobOrderPlanningTypesDao(c).GetDropDownList()
        End Using
    End Function

    Public Function TobOrderPlanningLinesGetList(OrderPlanningId As Long, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VOB_ORDERPLANNING_LINES) Implements IServiceOutbound.TobOrderPlanningLinesGetList
        Using c As New ContextOutbound
            ' Lines of one planning, paged by Page with OPL_ID as the default sort.
            Return Page(c.VOB_ORDERPLANNING_LINES.Where(Function(l) l.OPL_ORDERPLANNING_ID = OrderPlanningId), Skip, Take, If(String.IsNullOrEmpty(SortExpression), "OPL_ID", SortExpression))
        End Using
    End Function

    Public Function TobOrderPlanningLinesGetListCount(OrderPlanningId As Long) As Long Implements IServiceOutbound.TobOrderPlanningLinesGetListCount
        Using c As New ContextOutbound
            ' Counts with the same filter the line list uses.
            Return c.VOB_ORDERPLANNING_LINES.LongCount(Function(l) l.OPL_ORDERPLANNING_ID = OrderPlanningId)
        End Using
    End Function

    Public Sub TobOrderPlanningLinesCreate(o As TOB_ORDERPLANNING_LINES, UName As String, ProcessOrder As String) Implements IServiceOutbound.TobOrderPlanningLinesCreate
        ' Only OPL_ORDERPLANNING_ID is read from o, narrowed by CInt. The lines to add come from
        ' the ProcessOrder string.
        Run(Sub(c, m) c.PK_OUTB_MAIN_SP_ORDERPLANNING_LINES_CREATE(CInt(o.OPL_ORDERPLANNING_ID), ProcessOrder, UName, m))
    End Sub

    Public Sub TobOrderPlanningLinesDelete(Id As String, UName As String) Implements IServiceOutbound.TobOrderPlanningLinesDelete
        ' Id is a string, so several line ids can be removed in one call.
        Run(Sub(c, m) c.PK_OUTB_MAIN_SP_ORDEPLANNING_LINES_DELETE(Id, UName, m))
    End Sub
#End Region

#Region "Order import interface"
    Public Function TobInterfaceOutboundOrdersGetSecuence() As Long Implements IServiceOutbound.TobInterfaceOutboundOrdersGetSecuence
        Using c As New ContextOutbound
            ' Each call draws a new value from TMT_LOADER_PROCESS_SEQ.
            Return Util.GetSequence("TMT_LOADER_PROCESS_SEQ", c)
        End Using
    End Function

    Public Sub TobInterfaceExecuteImportOrders(Uid As Decimal, UName As String, ByRef InsertedRows As Integer?, ByRef ReadRows As Integer?) Implements IServiceOutbound.TobInterfaceExecuteImportOrders
        Using c As New ContextOutbound
            ' The DAO fills these non-nullable locals ByRef. Copying them afterwards means both
            ' nullable results are set, with 0 if the DAO leaves a local untouched.
            Dim Inserted As Integer, Read As Integer
            Call New TobOutboundOrdersDao(c).ExecuteImportOrders(Uid, UName, Inserted, Read)
            InsertedRows = Inserted
            ReadRows = Read
        End Using
    End Sub

    Public Function TobInterfaceGetLogImportOrders(Uid As Decimal, UName As String) As List(Of VMT_LOADER_LOG_VO1) Implements IServiceOutbound.TobInterfaceGetLogImportOrders
        Using c As New ContextOutbound
            ' Log rows of the import identified by Uid, as the DAO returns them for this user.
            Return New TobOutboundOrdersDao(c).GetLogImportOrders(Uid, UName)
        End Using
    End Function
#End Region

End Class
