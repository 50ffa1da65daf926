''' <summary>
''' The outbound service behind IServiceOutbound that the forms create. Each call opens its own
''' ContextOutbound, does its work through the DAOs, the views and the package procedures of the
''' context, saves what it changed and closes the context again. A procedure's p_MSG other than
''' EXIT_SUCCESS is raised as the exception message.
''' </summary>
Partial Public Class ServiceOutbound
    Implements IServiceOutbound

#Region "Helpers"
    ''' <summary>
    ''' Builds an unnamed-value output parameter of type String for the context's procedure imports;
    ''' the procedure fills Value during the call, so read it only after the call returns and pass
    ''' it to Check.
    ''' </summary>
    Private Shared Function OutText(Name As String) As ObjectParameter
        Return New ObjectParameter(Name, GetType(String))
    End Function

    ''' <summary>
    ''' Passes only on an exact, case-sensitive match of the whole text. A Nothing or DBNull value
    ''' converts to an empty string, so it throws an Exception with an empty message. Any other
    ''' text, for example "ORDER LOCKED", becomes the message the caller sees.
    ''' </summary>
    Private Shared Sub Check(Msg As ObjectParameter)
        If Not "EXIT_SUCCESS".Equals(Convert.ToString(Msg.Value)) Then Throw New Exception(Convert.ToString(Msg.Value))
    End Sub

    ''' <summary>Runs a procedure that answers p_PROCESSED, p_SKIPPED (and p_ERROR) and returns them as text.</summary>
    Private Shared Function Counts(Msg As ObjectParameter, ParamArray Values As ObjectParameter()) As String()
        ' Check runs first, so the values are read only when the procedure reported success. The
        ' array keeps the order of Values, for example p_PROCESSED 5 and p_SKIPPED 2 give {"5",
        ' "2"}, and an empty or null output gives "".
        Check(Msg)
        Return Values.Select(Function(v) Convert.ToString(v.Value)).ToArray()
    End Function

    ''' <summary>Sorts by SortExpression ("COLUMN" or "COLUMN DESC") and pages with Skip and Take (Take 0: all).</summary>
    Private Shared Function Page(Of T)(q As IQueryable(Of T), Skip As Long, Take As Long, SortExpression As String) As List(Of T)
        ' Sorting comes before Skip and Take because paging an unordered query can return rows in
        ' a different order on each call, so pages could repeat or miss rows.
        If Not String.IsNullOrEmpty(SortExpression) Then q = Util.OrderBy(q, SortExpression)
        ' CInt throws OverflowException above Int32.MaxValue. For example, Skip 20 and Take 10
        ' return rows 21 to 30 of the sorted query. When Take is zero or negative, Skip is ignored
        ' as well and every row comes back.
        If Take > 0 Then Return q.Skip(CInt(Skip)).Take(CInt(Take)).ToList()
        Return q.ToList()
    End Function

    ''' <summary>Reads the rows a procedure selects into a DataTable, through the context's connection.</summary>
    Private Shared Function Table(c As ContextOutbound, Procedure As String, ParamArray Args As Oracle.DataAccess.Client.OracleParameter()) As DataTable
        ' The cast requires the context to run on ODP.NET and throws InvalidCastException
        ' otherwise. The connection is opened here only when it is not already open, so a
        ' connection the context already holds is reused rather than replaced.
        Dim cn = CType(c.Database.Connection, Oracle.DataAccess.Client.OracleConnection)
        If cn.State <> ConnectionState.Open Then cn.Open()
        Using cmd As New Oracle.DataAccess.Client.OracleCommand(Procedure, cn)
            cmd.CommandType = CommandType.StoredProcedure
            ' ODP.NET binds by position unless BindByName is set, so Args must follow the
            ' procedure's parameter order, and p_cursor, added after them, must be the procedure's
            ' last parameter.
            For Each a In Args : cmd.Parameters.Add(a) : Next
            Dim cursor As New Oracle.DataAccess.Client.OracleParameter("p_cursor", Oracle.DataAccess.Client.OracleDbType.RefCursor, ParameterDirection.Output)
            cmd.Parameters.Add(cursor)
            cmd.ExecuteNonQuery()
            Dim dt As New DataTable
            ' When the procedure leaves the cursor unset, the value is not an OracleRefCursor and
            ' the method returns an empty DataTable with no columns instead of failing.
            If TypeOf cursor.Value Is Oracle.DataAccess.Types.OracleRefCursor Then
                dt.Load(CType(cursor.Value, Oracle.DataAccess.Types.OracleRefCursor).GetDataReader())
            End If
            Return dt
        End Using
    End Function

    Private Shared Function InArg(Name As String, Value As Object) As Oracle.DataAccess.Client.OracleParameter
        ' Nothing becomes DBNull.Value so the procedure receives SQL NULL. ODP.NET infers the
        ' Oracle type from the value's .NET type.
        Dim p As New Oracle.DataAccess.Client.OracleParameter(Name, If(Value, DBNull.Value))
        p.Direction = ParameterDirection.Input
        Return p
    End Function

    Private Shared Function OutArg(Name As String) As Oracle.DataAccess.Client.OracleParameter
        ' An output Varchar2 needs a Size before execution. 4000 is the room given for the text
        ' the procedure writes back.
        Dim p As New Oracle.DataAccess.Client.OracleParameter(Name, Oracle.DataAccess.Client.OracleDbType.Varchar2, ParameterDirection.Output)
        p.Size = 4000
        Return p
    End Function
#End Region

#Region "General"
    Public Function CopyObject(src As Object, dst As Object) As Object Implements IServiceOutbound.CopyObject
        ' Copies by property name only, with no type mapping. A same-named property of an
        ' incompatible type makes SetValue throw. Values are assigned as they are, so
        ' reference-typed properties end up shared by src and dst.
        For Each pSrc In src.GetType().GetProperties()
            ' Skips any property whose type name contains "Collection", such as ICollection(Of T)
            ' navigation lists, so related rows are not attached to the copy. Properties missing
            ' on dst or without a setter are passed over silently.
            If pSrc.CanRead AndAlso Not pSrc.PropertyType.Name.Contains("Collection") Then
                Dim pDst = dst.GetType().GetProperty(pSrc.Name)
                If pDst IsNot Nothing AndAlso pDst.CanWrite Then pDst.SetValue(dst, pSrc.GetValue(src, Nothing), Nothing)
            End If
        Next
        ' Returns the same dst instance that was passed in, now modified.
        Return dst
    End Function

    ''' <summary>The cities, plants and depots the login screens offer: hashtable "cities" (active cities with
    ''' plants), "plants" (plant lists by city id) and "depots" (depot lists by plant id).</summary>
    Public Function QueryHashTables() As Hashtable Implements IServiceOutbound.QueryHashTables
        Using c As New ContextOutbound
            ' Plants and depots are loaded into memory here, and only rows with DELETED "N" and
            ' STATE "A" take part. The grouping below therefore runs on lists, not in the
            ' database.
            Dim Plants = c.TMT_PLANTS.Where(Function(p) p.PLT_DELETED = "N" AndAlso p.PLT_STATE = "A").ToList()
            Dim Depots = c.TMT_DEPOTS.Where(Function(d) d.DPT_DELETED = "N" AndAlso d.DPT_STATE = "A").ToList()
            ' Only cities that have at least one active plant are offered. The city query below
            ' filters by these ids alone and does not check the city's own deleted or state
            ' columns.
            Dim CityIds = Plants.Select(Function(p) p.PLT_CITY_ID).Distinct().ToList()
            ' The hashtable keys are the lowercase strings "cities", "plants" and "depots". A city
            ' with no active plant has no entry under "plants", and a plant with no active depot
            ' has no entry under "depots", so readers must test ContainsKey.
            Dim Result As New Hashtable From {
                {"cities", c.TMT_CITIES.Where(Function(x) CityIds.Contains(x.CIT_ID)).ToList()},
                {"plants", New Hashtable},
                {"depots", New Hashtable}}
            For Each p In Plants
                ' Result("plants") is typed Object, so ContainsKey, Add and the indexer are bound
                ' late at run time. Keys are the boxed PLT_CITY_ID values. A lookup with a boxed
                ' value of a different numeric type (Integer 5 against Long 5) does not match.
                If Not Result("plants").ContainsKey(p.PLT_CITY_ID) Then Result("plants").Add(p.PLT_CITY_ID, New List(Of TMT_PLANTS))
                ' Plants keep the order in which the query returned them. For example, plants 7
                ' and 9 in city 3 give "plants"(3) = {plant 7, plant 9}.
                Result("plants")(p.PLT_CITY_ID).Add(p)
            Next
            For Each d In Depots
                ' Depots are grouped the same way, keyed by DPT_PLANT_ID. A depot whose plant is
                ' inactive still gets an entry, because depots are not filtered against the active
                ' plant list.
                If Not Result("depots").ContainsKey(d.DPT_PLANT_ID) Then Result("depots").Add(d.DPT_PLANT_ID, New List(Of TMT_DEPOTS))
                Result("depots")(d.DPT_PLANT_ID).Add(d)
            Next
            Return Result
        End Using
    End Function

    Public Function SP_SEQUENCE_NEXTVAL(p_SEQUENCE_NAME As String, P_INCREMENT As Decimal) As Decimal Implements IServiceOutbound.SP_SEQUENCE_NEXTVAL
        Using c As New ContextOutbound
            ' The sequence is read through this short-lived context, and nothing is saved here.
            Return Util.SP_SEQUENCE_NEXTVAL(p_SEQUENCE_NAME, P_INCREMENT, c)
        End Using
    End Function
#End Region

#Region "Outbound orders"
    Private Shared Function OrdersQuery(c As ContextOutbound, OwnerId As Long, DepotId As Long, Document As String, CustomerId As Long, State As String, ServiceDateFrom As Date, ServiceDateTo As Date, OutboundType As Long, StoreId As Long, CityId As Long, ServiceDateMinFrom As Date, ServiceDateMinTo As Date, ServiceDateMaxFrom As Date, ServiceDateMaxTo As Date, CreatedBy As String, CreatedOnFrom As Date, CreatedOnTo As Date, OrderId As Long, OnlyCopy As Boolean, PurchaseOrder As String, InterfaceDateFrom As Date, InterfaceDateTo As Date, Store2Id As Long, GroupOrdersId As String, CarrierType As Long, TrackingNumber As String, Document2 As String, Invoice As String) As IQueryable(Of VOB_OUTBOUND_ORDERS_VO1)
        ' Owner and depot are the only filters applied to every call. Every other filter below is
        ' added only when its value is set.
        Dim q = c.VOB_OUTBOUND_ORDERS_VO1.Where(Function(o) o.OBO_OWNER_ID = OwnerId AndAlso o.OBO_DEPOT_ID = DepotId)
        ' Text filters match a substring (EF turns Contains into a LIKE '%value%' condition), so
        ' "123" also finds "A1234". State below is the one text filter that must match exactly.
        If Not String.IsNullOrEmpty(Document) Then q = q.Where(Function(o) o.OBO_ORDER.Contains(Document))
        If Not String.IsNullOrEmpty(Document2) Then q = q.Where(Function(o) o.OBO_ORDER2.Contains(Document2))
        If Not String.IsNullOrEmpty(Invoice) Then q = q.Where(Function(o) o.OBO_INVOICE.Contains(Invoice))
        If Not String.IsNullOrEmpty(PurchaseOrder) Then q = q.Where(Function(o) o.OBO_PURCHASE_ORDER.Contains(PurchaseOrder))
        If Not String.IsNullOrEmpty(TrackingNumber) Then q = q.Where(Function(o) o.OBO_TRACKING_NUMBER.Contains(TrackingNumber))
        If Not String.IsNullOrEmpty(State) Then q = q.Where(Function(o) o.OBO_STATE = State)
        If Not String.IsNullOrEmpty(CreatedBy) Then q = q.Where(Function(o) o.OBO_CREATED_BY.Contains(CreatedBy))
        ' Zero stands for no filter on each numeric id, so a search for id 0 itself is not
        ' possible.
        If CustomerId <> 0 Then q = q.Where(Function(o) o.OBO_CUSTOMER_ID = CustomerId)
        If OutboundType <> 0 Then q = q.Where(Function(o) o.OBO_OUTBOUNDTYPE_ID = OutboundType)
        If StoreId <> 0 Then q = q.Where(Function(o) o.OBO_STORE_ID = StoreId)
        If Store2Id <> 0 Then q = q.Where(Function(o) o.OBO_STORE2_ID = Store2Id)
        If CityId <> 0 Then q = q.Where(Function(o) o.STR_CITY_ID = CityId)
        If OrderId <> 0 Then q = q.Where(Function(o) o.OBO_ID = OrderId)
        If CarrierType <> 0 Then q = q.Where(Function(o) o.OBO_CARRIER_TYPE_ID = CarrierType)
        ' OnlyCopy keeps only orders that have a root order, meaning orders made as copies of
        ' another order.
        If OnlyCopy Then q = q.Where(Function(o) o.OBO_ROOT_ID IsNot Nothing)
        If Not String.IsNullOrEmpty(GroupOrdersId) Then
            ' The list is split on commas, and empty or blank parts are dropped. For example, "12,
            ' 15,,20" gives {12, 15, 20}. A non-numeric part makes CLng throw InvalidCastException
            ' before any query runs.
            Dim Ids = GroupOrdersId.Split(","c).Where(Function(s) s.Trim <> "").Select(Function(s) CLng(s)).ToList()
            q = q.Where(Function(o) Ids.Contains(o.OBO_ID))
        End If
        ' Date.MinValue means no bound. Bounds are inclusive and compare full date-times, so a To
        ' date at midnight excludes later times on that same day.
        If ServiceDateFrom <> Date.MinValue Then q = q.Where(Function(o) o.OBO_SERVICE_DATE >= ServiceDateFrom)
        If ServiceDateTo <> Date.MinValue Then q = q.Where(Function(o) o.OBO_SERVICE_DATE <= ServiceDateTo)
        If ServiceDateMinFrom <> Date.MinValue Then q = q.Where(Function(o) o.OBO_SERVICE_DATE_MIN >= ServiceDateMinFrom)
        If ServiceDateMinTo <> Date.MinValue Then q = q.Where(Function(o) o.OBO_SERVICE_DATE_MIN <= ServiceDateMinTo)
        If ServiceDateMaxFrom <> Date.MinValue Then q = q.Where(Function(o) o.OBO_SERVICE_DATE_MAX >= ServiceDateMaxFrom)
        If ServiceDateMaxTo <> Date.MinValue Then q = q.Where(Function(o) o.OBO_SERVICE_DATE_MAX <= ServiceDateMaxTo)
        If CreatedOnFrom <> Date.MinValue Then q = q.Where(Function(o) o.OBO_CREATED_ON >= CreatedOnFrom)
        If CreatedOnTo <> Date.MinValue Then q = q.Where(Function(o) o.OBO_CREATED_ON <= CreatedOnTo)
        If InterfaceDateFrom <> Date.MinValue Then q = q.Where(Function(o) o.OBO_INTERFACE_DATE >= InterfaceDateFrom)
        If InterfaceDateTo <> Date.MinValue Then q = q.Where(Function(o) o.OBO_INTERFACE_DATE <= InterfaceDateTo)
        ' The query is returned unexecuted. The caller must run it before the context it was built
        ' on is disposed.
        Return q
    End Function

    ''' <summary>
    ''' Optional parameters declared as Nothing arrive as 0 for Long and Date.MinValue for Date,
    ''' which are exactly the values OrdersQuery reads as no filter. Without a sort expression, the
    ''' highest OBO_ID comes first.
    ''' </summary>
    Public Function TobOutboundOrdersGetList(OwnerId As Long, DepotId As Long, Document As String, CustomerId As Long, State As String, ServiceDateFrom As Date, ServiceDateTo As Date, OutboundType As Long, StoreId As Long, CityId As Long, ServiceDateMinFrom As Date, ServiceDateMinTo As Date, ServiceDateMaxFrom As Date, ServiceDateMaxTo As Date, CreatedBy As String, CreatedOnFrom As Date, CreatedOnTo As Date, Skip As Long, Take As Long, SortExpression As String, Optional OrderId As Long = Nothing, Optional OnlyCopy As Boolean = False, Optional PurchaseOrder As String = Nothing, Optional InterfaceDateFrom As Date = Nothing, Optional InterfaceDateTo As Date = Nothing, Optional Store2Id As Long = Nothing, Optional GroupOrdersId As String = Nothing, Optional CarrierType As Long = Nothing, Optional TrackingNumber As String = Nothing, Optional Document2 As String = Nothing, Optional Invoice As String = Nothing) As List(Of VOB_OUTBOUND_ORDERS_VO1) Implements IServiceOutbound.TobOutboundOrdersGetList
        Using c As New ContextOutbound
            Dim q = OrdersQuery(c, OwnerId, DepotId, Document, CustomerId, State, ServiceDateFrom, ServiceDateTo, OutboundType, StoreId, CityId, ServiceDateMinFrom, ServiceDateMinTo, ServiceDateMaxFrom, ServiceDateMaxTo, CreatedBy, CreatedOnFrom, CreatedOnTo, OrderId, OnlyCopy, PurchaseOrder, InterfaceDateFrom, InterfaceDateTo, Store2Id, GroupOrdersId, CarrierType, TrackingNumber, Document2, Invoice)
            Return Page(q, Skip, Take, If(String.IsNullOrEmpty(SortExpression), "OBO_ID DESC", SortExpression))
        End Using
    End Function

    Public Function TobOutboundOrdersCountGetList(OwnerId As Long, DepotId As Long, Document As String, CustomerId As Long, State As String, ServiceDateFrom As Date, ServiceDateTo As Date, OutboundType As Long, StoreId As Long, CityId As Long, ServiceDateMinFrom As Date, ServiceDateMinTo As Date, ServiceDateMaxFrom As Date, ServiceDateMaxTo As Date, CreatedBy As String, CreatedOnFrom As Date, CreatedOnTo As Date, Optional OrderId As Long = Nothing, Optional OnlyCopy As Boolean = False, Optional PurchaseOrder As String = Nothing, Optional InterfaceDateFrom As Date = Nothing, Optional InterfaceDateTo As Date = Nothing, Optional Store2Id As Long = Nothing, Optional GroupOrdersId As String = Nothing, Optional CarrierType As Long = Nothing, Optional TrackingNumber As String = Nothing, Optional Document2 As String = Nothing, Optional Invoice As String = Nothing) As Long Implements IServiceOutbound.TobOutboundOrdersCountGetList
        Using c As New ContextOutbound
            ' Uses the same filter builder as the list call, so the total a screen shows matches
            ' the rows its pages can reach. The count runs in the database as LongCount.
            Return OrdersQuery(c, OwnerId, DepotId, Document, CustomerId, State, ServiceDateFrom, ServiceDateTo, OutboundType, StoreId, CityId, ServiceDateMinFrom, ServiceDateMinTo, ServiceDateMaxFrom, ServiceDateMaxTo, CreatedBy, CreatedOnFrom, CreatedOnTo, OrderId, OnlyCopy, PurchaseOrder, InterfaceDateFrom, InterfaceDateTo, Store2Id, GroupOrdersId, CarrierType, TrackingNumber, Document2, Invoice).LongCount()
        End Using
    End Function

    Private Shared Function OrderLinesByProcessQuery(c As ContextOutbound, OwnerId As Long, DepotId As Long, Document As String, CustomerId As Long, State As String, ServiceDateFrom As Date, ServiceDateTo As Date, OutboundType As Long, StoreId As Long, CityId As Long, CreatedBy As String, CreatedOnFrom As Date, CreatedOnTo As Date, OrderId As Long, PurchaseOrder As String, ProcessId As Long) As IQueryable(Of VOB_OUT_PRO_ORDERLINES_VO1)
        ' Reads the process order-line view, whose rows carry both the order columns and PRO_ID.
        ' It supports a smaller set of filters than OrdersQuery.
        Dim q = c.VOB_OUT_PRO_ORDERLINES_VO1.Where(Function(o) o.OBO_OWNER_ID = OwnerId AndAlso o.OBO_DEPOT_ID = DepotId)
        If Not String.IsNullOrEmpty(Document) Then q = q.Where(Function(o) o.OBO_ORDER.Contains(Document))
        If Not String.IsNullOrEmpty(PurchaseOrder) Then q = q.Where(Function(o) o.OBO_PURCHASE_ORDER.Contains(PurchaseOrder))
        If Not String.IsNullOrEmpty(State) Then q = q.Where(Function(o) o.OBO_STATE = State)
        If Not String.IsNullOrEmpty(CreatedBy) Then q = q.Where(Function(o) o.OBO_CREATED_BY.Contains(CreatedBy))
        If CustomerId <> 0 Then q = q.Where(Function(o) o.OBO_CUSTOMER_ID = CustomerId)
        If OutboundType <> 0 Then q = q.Where(Function(o) o.OBO_OUTBOUNDTYPE_ID = OutboundType)
        If StoreId <> 0 Then q = q.Where(Function(o) o.OBO_STORE_ID = StoreId)
        If CityId <> 0 Then q = q.Where(Function(o) o.STR_CITY_ID = CityId)
        If OrderId <> 0 Then q = q.Where(Function(o) o.OBO_ID = OrderId)
        ' ProcessId 0 returns lines of every process.
        If ProcessId <> 0 Then q = q.Where(Function(o) o.PRO_ID = ProcessId)
        If ServiceDateFrom <> Date.MinValue Then q = q.Where(Function(o) o.OBO_SERVICE_DATE >= ServiceDateFrom)
        If ServiceDateTo <> Date.MinValue Then q = q.Where(Function(o) o.OBO_SERVICE_DATE <= ServiceDateTo)
        If CreatedOnFrom <> Date.MinValue Then q = q.Where(Function(o) o.OBO_CREATED_ON >= CreatedOnFrom)
        If CreatedOnTo <> Date.MinValue Then q = q.Where(Function(o) o.OBO_CREATED_ON <= CreatedOnTo)
        Return q
    End Function

    Public Function TobOutboundOrdersGetListByProcess(OwnerId As Long, DepotId As Long, Document As String, CustomerId As Long, State As String, ServiceDateFrom As Date, ServiceDateTo As Date, OutboundType As Long, StoreId As Long, CityId As Long, ServiceDateMinFrom As Date, ServiceDateMinTo As Date, ServiceDateMaxFrom As Date, ServiceDateMaxTo As Date, CreatedBy As String, CreatedOnFrom As Date, CreatedOnTo As Date, Skip As Long, Take As Long, SortExpression As String, Optional OrderId As Long = Nothing, Optional OnlyCopy As Boolean = False, Optional PurchaseOrder As String = Nothing, Optional InterfaceDateFrom As Date = Nothing, Optional InterfaceDateTo As Date = Nothing, Optional ProcessId As Long = Nothing, Optional CarrierType As Long = Nothing, Optional TrackingNumber As String = Nothing) As List(Of VOB_OUT_PRO_ORDERLINES_VO1) Implements IServiceOutbound.TobOutboundOrdersGetListByProcess
        Using c As New ContextOutbound
            Dim q = OrderLinesByProcessQuery(c, OwnerId, DepotId, Document, CustomerId, State, ServiceDateFrom, ServiceDateTo, OutboundType, StoreId, CityId, CreatedBy, CreatedOnFrom, CreatedOnTo, OrderId, PurchaseOrder, ProcessId)
            ' Applies the same default sort as the order list, highest OBO_ID first, unless the
            ' screen passes its own sort expression.
            Return Page(q, Skip, Take, If(String.IsNullOrEmpty(SortExpression), "OBO_ID DESC", SortExpression))
        End Using
    End Function

    Public Function TobOutboundOrdersCountGetListByProcess(OwnerId As Long, DepotId As Long, Document As String, CustomerId As Long, State As String, ServiceDateFrom As Date, ServiceDateTo As Date, OutboundType As Long, StoreId As Long, CityId As Long, ServiceDateMinFrom As Date, ServiceDateMinTo As Date, ServiceDateMaxFrom As Date, ServiceDateMaxTo As Date, CreatedBy As String, CreatedOnFrom As Date, CreatedOnTo As Date, Skip As Long, Take As Long, Optional OrderId As Long = Nothing, Optional OnlyCopy As Boolean = False, Optional PurchaseOrder As String = Nothing, Optional InterfaceDateFrom As Date = Nothing, Optional InterfaceDateTo As Date = Nothing, Optional ProcessId As Long = Nothing) As Long Implements IServiceOutbound.TobOutboundOrdersCountGetListByProcess
        Using c As New ContextOutbound
            ' Counts with the same filter builder as TobOutboundOrdersGetListByProcess, so totals
            ' and pages agree.
            Return OrderLinesByProcessQuery(c, OwnerId, DepotId, Document, CustomerId, State, ServiceDateFrom, ServiceDateTo, OutboundType, StoreId, CityId, CreatedBy, CreatedOnFrom, CreatedOnTo, OrderId, PurchaseOrder, ProcessId).LongCount()
        End Using
    End Function

    Public Function TobOutboundOrdersVo1GetByKey(OwnerId As Long, DepotId As Long, Id As Long) As VOB_OUTBOUND_ORDERS_VO1 Implements IServiceOutbound.TobOutboundOrdersVo1GetByKey
        Using c As New ContextOutbound
            ' The key includes owner and depot as well as the id, so an order id from another
            ' owner or depot is looked up under those values.
            Return New TobOutboundOrdersDao(c).GetVo1ByKey(OwnerId, DepotId, Id)
        End Using
    End Function

    Public Function TobOutboundOrderGetVo1ByKey(OwnerId As Long, DepotId As Long, Key As Long) As VOB_OUTBOUND_ORDERS_VO1 Implements IServiceOutbound.TobOutboundOrderGetVo1ByKey
        ' Only forwards to TobOutboundOrdersVo1GetByKey, so both interface members return the same
        ' row.
        Return TobOutboundOrdersVo1GetByKey(OwnerId, DepotId, Key)
    End Function

    Public Function TobOutboundOrdersGetStates() As List(Of TMT_OUTBOUNDORDER_STATES_VL) Implements IServiceOutbound.TobOutboundOrdersGetStates
        Using c As New ContextOutbound
            ' The search screens read "0", the first entry, as every state.
            Return {New TMT_OUTBOUNDORDER_STATES_VL With {.OOS_CODE = "0", .OOS_DESCRIPTION = Util.GetResxMessage("DdlAllValuesName")}}.Concat(New TmtOutboundOrderStaresDao(c).GetCList()).ToList()
        End Using
    End Function

    Public Function TobOutboundOrdersCopy(OutboundOrderId As Long, User As String) As Long Implements IServiceOutbound.TobOutboundOrdersCopy
        Using c As New ContextOutbound
            ' No SaveChanges is called in this method, so whatever the copy writes is done inside
            ' the DAO call.
            Return New TobOutboundOrdersDao(c).CopyOutboundOrder(OutboundOrderId, User)
        End Using
    End Function

    Public Function TobOutboundOrdersEnabledToDeleted(OutbounOrderId As Long) As Boolean Implements IServiceOutbound.TobOutboundOrdersEnabledToDeleted
        Using c As New ContextOutbound
            ' Only reads the DAO's answer; nothing is saved here.
            Return New TobOutboundOrdersDao(c).EnabledToDeleted(OutbounOrderId)
        End Using
    End Function

    Public Sub TobOutboundOrdersDeleted(Id As Long, UName As String) Implements IServiceOutbound.TobOutboundOrdersDeleted
        Using c As New ContextOutbound
            ' The DAO works on this context, and the SaveChanges that follows writes what it
            ' changed. If Delete throws, SaveChanges is not reached in this call.
            Call New TobOutboundOrdersDao(c).Delete(Id, UName)
            c.SaveChanges()
        End Using
    End Sub

    Public Function TobOutboundUpdateState(OutboundOrderId As Long, State As String, UName As String) As TOB_OUTBOUND_ORDERS Implements IServiceOutbound.TobOutboundUpdateState
        Using c As New ContextOutbound
            ' The state change is saved before the entity is returned. The caller receives it
            ' after the context has been disposed.
            Dim o = New TobOutboundOrdersDao(c).UpdateState(OutboundOrderId, State, UName)
            c.SaveChanges()
            Return o
        End Using
    End Function

    Public Function TobOutboundOrdersUpdInterface(Row As DataRow, UName As String) As TOB_OUTBOUND_ORDERS Implements IServiceOutbound.TobOutboundOrdersUpdInterface
        Using c As New ContextOutbound
            ' Same pattern as TobOutboundUpdateState: the DAO applies the DataRow, SaveChanges
            ' writes it, and the changed entity is returned.
            Dim o = New TobOutboundOrdersDao(c).UpdInterface(Row, UName)
            c.SaveChanges()
            Return o
        End Using
    End Function

    Public Function SpOboPriorityChange(p_Orders As String, Value As Long, User As String) As String() Implements IServiceOutbound.SpOboPriorityChange
        Using c As New ContextOutbound
            ' p_Orders is handed to the DAO as a single string. The returned array is whatever the
            ' DAO builds from the procedure's answer.
            Return New TobOutboundOrdersDao(c).SpOboPriorityChange(p_Orders, Value, User)
        End Using
    End Function

    Public Function SpUnfilledOrders(OwnerId As Long, DepotId As Long, OrderId As String, User As String) As String() Implements IServiceOutbound.SpUnfilledOrders
        Using c As New ContextOutbound
            ' OrderId is a string here, not a Long, and is passed to the DAO unchanged.
            Return New TobOutboundOrdersDao(c).SpUnfilledOrders(OwnerId, DepotId, OrderId, User)
        End Using
    End Function

    Public Function SpCancelOrders(OwnerId As Long, DepotId As Long, OrderId As String, User As String) As String Implements IServiceOutbound.SpCancelOrders
        Using c As New ContextOutbound
            ' Returns a single string, unlike the array the unfilled and enabled calls return.
            Return New TobOutboundOrdersDao(c).SpCancelOrders(OwnerId, DepotId, OrderId, User)
        End Using
    End Function

    Public Function SpReleaseOrderBookinngLbl(OwnerId As Long, DepotId As Long, OrderId As String, User As String) As String Implements IServiceOutbound.SpReleaseOrderBookinngLbl
        Using c As New ContextOutbound
            Return New TobOutboundOrdersDao(c).SpReleaseOrderBookinngLbl(OwnerId, DepotId, OrderId, User)
        End Using
    End Function

    Public Function SpEnabledOrders(OwnerId As Long, DepotId As Long, OrderId As String, User As String) As String() Implements IServiceOutbound.SpEnabledOrders
        Using c As New ContextOutbound
            ' No SaveChanges is called, so any work is left to the DAO and its procedure.
            Return New TobOutboundOrdersDao(c).SpEnabledOrders(OwnerId, DepotId, OrderId, User)
        End Using
    End Function

    Public Function VobOutboundOrderGetListIds(OwnerId As Long, ListOrderIds As Long()) As List(Of VOB_OUTBOUND_ORDERS_VO1) Implements IServiceOutbound.VobOutboundOrderGetListIds
        Using c As New ContextOutbound
            ' The owner limits the ids to one owner's orders. No depot filter is passed.
            Return New TobOutboundOrdersDao(c).GetListIds(OwnerId, ListOrderIds)
        End Using
    End Function

    Public Function GetOrders_SP_Invoice(OwnerId As Long, DepotId As Long, p_obo_ids As String) As List(Of _SpInvoiceDao) Implements IServiceOutbound.GetOrders_SP_Invoice
        Using c As New ContextOutbound
            ' p_obo_ids is passed through as text to the DAO.
            Return New TobOutboundOrdersDao(c).GetOrders_SP_Invoice(OwnerId, DepotId, p_obo_ids)
        End Using
    End Function
#End Region

#Region "Outbound order lines"
    Public Function TobOutboundOrderLinesGetListVo2(Id As Long) As List(Of VOB_OUTBOUND_ORDERLINES_VO2) Implements IServiceOutbound.TobOutboundOrderLinesGetListVo2
        Using c As New ContextOutbound
            ' Lines are ordered by OOL_ID, so they come back in the order their ids were assigned.
            ' An unknown order id gives an empty list.
            Return c.VOB_OUTBOUND_ORDERLINES_VO2.Where(Function(l) l.OOL_OUTORDER_ID = Id).OrderBy(Function(l) l.OOL_ID).ToList()
        End Using
    End Function

    Public Function VobOutboundOrdersVo1GetListVO1(OutorderId As Long) As List(Of VOB_OUTBOUND_ORDERLINES_VO1) Implements IServiceOutbound.VobOutboundOrdersVo1GetListVO1
        Using c As New ContextOutbound
            ' Delegates to the line DAO on a context that lives only for this call.
            Return New TobOutboundOrderLinesDao(c).GetListVO1(OutorderId)
        End Using
    End Function

    Public Function TobOutboundOrdersVo6GetList(OwnerId As Long, DepotId As Long, TxtTaskId As Long?, TxtLpn As String, Skip As Long, Take As Long, Optional SortExpression As String = Nothing) As List(Of VOB_OUTBOUND_ORDERLINES_VO6) Implements IServiceOutbound.TobOutboundOrdersVo6GetList
        Using c As New ContextOutbound
            Dim q = c.VOB_OUTBOUND_ORDERLINES_VO6.Where(Function(l) l.OBO_OWNER_ID = OwnerId AndAlso l.OBO_DEPOT_ID = DepotId)
            ' A Nothing TxtTaskId means every task of the owner and depot.
            If TxtTaskId.HasValue Then q = q.Where(Function(l) l.TOB_ID = TxtTaskId.Value)
            ' The LPN must match exactly, unlike the substring filters of the order searches.
            If Not String.IsNullOrEmpty(TxtLpn) Then q = q.Where(Function(l) l.LPN_CODE = TxtLpn)
            ' Without a sort expression, lines come back ordered by OOL_ID.
            Return Page(q, Skip, Take, If(String.IsNullOrEmpty(SortExpression), "OOL_ID", SortExpression))
        End Using
    End Function

    Public Sub TobOutboundOrderLinesDeleteByOrder(OutboundOrderId As Long, UName As String) Implements IServiceOutbound.TobOutboundOrderLinesDeleteByOrder
        Using c As New ContextOutbound
            Dim Dao As New TobOutboundOrderLinesDao(c)
            ' ToList runs the query to completion before the loop, so the deletions below do not
            ' change the set being enumerated. An order with no lines goes straight to SaveChanges
            ' with nothing staged by the loop.
            For Each l In c.TOB_OUTBOUND_ORDERLINES.Where(Function(x) x.OOL_OUTORDER_ID = OutboundOrderId).ToList()
                Dao.Delete(l.OOL_ID, UName)
            Next
            ' A single SaveChanges after the loop writes everything the deletions staged on this
            ' context together.
            c.SaveChanges()
        End Using
    End Sub

    ''' <summary>Checks a code read for a line of the outbound task and returns the line it matched.</summary>
    Public Function sp_OutboundValidate(OwnerId As Long, DepotId As Long, Outbound_task_id As Long, Lpn_code As String, Code As String, Uname As String) As OutboundLine Implements IServiceOutbound.sp_OutboundValidate
        Using c As New ContextOutbound
            ' p_MSG must be read after the call, which is why it is created before the call and
            ' passed by reference.
            Dim Msg = OutText("p_MSG")
            ' CInt narrows the ids to Int32 and throws OverflowException for larger values before
            ' the procedure runs.
            c.PK_OUTBOUND_SP_PROCESS_OUTORDERLINE_ITEM(CInt(OwnerId), CInt(DepotId), CInt(Outbound_task_id), Lpn_code, Code, Uname, Msg)
            ' A code that does not fit the task surfaces as an Exception carrying the procedure's
            ' message.
            Check(Msg)
            ' The returned line carries only the LPN code that was passed in. No other field is
            ' filled from the procedure.
            Return New OutboundLine With {.Lpn_Code = Lpn_code}
        End Using
    End Function
#End Region

#Region "Types, customers, stores, items and units"
    Public Function TmtOutboundTypesGetCList(OwnerId As Long, DepotId As Long) As List(Of TMT_OUTBOUND_TYPES_VL) Implements IServiceOutbound.TmtOutboundTypesGetCList
        Using c As New ContextOutbound
            ' Entry 0 comes first and stands for every type. This matches OrdersQuery, where an
            ' OutboundType of 0 adds no filter.
            Return {New TMT_OUTBOUND_TYPES_VL With {.OBT_ID = 0, .OBT_DESCRIPTION = Util.GetResxMessage("DdlAllValuesName")}}.Concat(New TmtOutboundTypesDao(c).GetCList(OwnerId, DepotId)).ToList()
        End Using
    End Function

    Public Function TmtCustomersGetCList() As List(Of TMT_CUSTOMERS_VL) Implements IServiceOutbound.TmtCustomersGetCList
        Using c As New ContextOutbound
            ' The filter and the ordering run in the database. The projection into
            ' TMT_CUSTOMERS_VL runs in memory after ToList, so full customer rows are read first.
            Return c.TMT_CUSTOMERS.Where(Function(x) x.CST_DELETED = "N").OrderBy(Function(x) x.CST_NAME).ToList() _
                .Select(Function(x) New TMT_CUSTOMERS_VL With {.CST_ID = x.CST_ID, .CST_NAME = x.CST_NAME}).ToList()
        End Using
    End Function

    Private Shared Function CustomersQuery(c As ContextOutbound, OwnerId As Long, Name As String, Contact As String, Uid As String, State As String) As IQueryable(Of VMT_CUSTOMERS_VO1)
        ' Owner is the only required filter. Name, contact and UID match substrings, and State
        ' must match exactly.
        Dim q = c.VMT_CUSTOMERS_VO1.Where(Function(x) x.CST_OWNER_ID = OwnerId)
        If Not String.IsNullOrEmpty(Name) Then q = q.Where(Function(x) x.CST_NAME.Contains(Name))
        If Not String.IsNullOrEmpty(Contact) Then q = q.Where(Function(x) x.CST_CONTACT.Contains(Contact))
        If Not String.IsNullOrEmpty(Uid) Then q = q.Where(Function(x) x.CST_UID.Contains(Uid))
        If Not String.IsNullOrEmpty(State) Then q = q.Where(Function(x) x.CST_STATE = State)
        Return q
    End Function

    Public Function TmtCustomersGetByFilter(Skip As Long, Take As Long, SortExpression As String, OwnerId As Long, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As List(Of VMT_CUSTOMERS_VO1) Implements IServiceOutbound.TmtCustomersGetByFilter
        Using c As New ContextOutbound
            ' Without a sort expression, customers are ordered by CST_NAME.
            Return Page(CustomersQuery(c, OwnerId, Name, Contact, Uid, State), Skip, Take, If(String.IsNullOrEmpty(SortExpression), "CST_NAME", SortExpression))
        End Using
    End Function

    Public Function TmtCustomersGetCountByFilter(OwnerId As Long, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As Long Implements IServiceOutbound.TmtCustomersGetCountByFilter
        Using c As New ContextOutbound
            ' Shares CustomersQuery with the paged list, so the count and the pages agree.
            Return CustomersQuery(c, OwnerId, Name, Contact, Uid, State).LongCount()
        End Using
    End Function

    Public Function TmtStoresGetCList(CustomerId As Long) As List(Of TMT_STORES_VL) Implements IServiceOutbound.TmtStoresGetCList
        Using c As New ContextOutbound
            Return New TmtStoresDao(c).GetCList(CustomerId)
        End Using
    End Function

    Private Shared Function ItemsQuery(c As ContextOutbound, OwnerId As Long, Sku As String, Description As String, ItemTypeId As Long, Ean13 As String, Price As Decimal, Deleted As String, Sku2 As String) As IQueryable(Of VMT_ITEMS_VO2)
        ' Owner is required. SKU, second SKU and description match substrings, while EAN13 and
        ' Deleted must match exactly.
        Dim q = c.VMT_ITEMS_VO2.Where(Function(x) x.MAI_OWNER_ID = OwnerId)
        If Not String.IsNullOrEmpty(Sku) Then q = q.Where(Function(x) x.MAI_SKU.Contains(Sku))
        If Not String.IsNullOrEmpty(Sku2) Then q = q.Where(Function(x) x.MAI_SKU2.Contains(Sku2))
        If Not String.IsNullOrEmpty(Description) Then q = q.Where(Function(x) x.MAI_DESCRIPTION.Contains(Description))
        If Not String.IsNullOrEmpty(Ean13) Then q = q.Where(Function(x) x.MAI_EAN13 = Ean13)
        If ItemTypeId <> 0 Then q = q.Where(Function(x) x.MAI_ITEMTYPE_ID = ItemTypeId)
        ' Price 0 means no price filter, so items priced at zero cannot be searched by price.
        If Price <> 0 Then q = q.Where(Function(x) x.MAI_PRICE = Price)
        If Not String.IsNullOrEmpty(Deleted) Then q = q.Where(Function(x) x.MAI_DELETED = Deleted)
        Return q
    End Function

    Public Function TmtItemsGetFilter(OwnerId As Long, Skip As Long, Take As Long, SortExpression As String, Optional Sku As String = Nothing, Optional Description As String = Nothing, Optional ItemTypeId As Long = Nothing, Optional Ean13 As String = Nothing, Optional Price As Decimal = Nothing, Optional Deleted As String = Nothing, Optional Sku2 As String = Nothing) As List(Of VMT_ITEMS_VO2) Implements IServiceOutbound.TmtItemsGetFilter
        Using c As New ContextOutbound
            ' Without a sort expression, items are ordered by MAI_SKU.
            Return Page(ItemsQuery(c, OwnerId, Sku, Description, ItemTypeId, Ean13, Price, Deleted, Sku2), Skip, Take, If(String.IsNullOrEmpty(SortExpression), "MAI_SKU", SortExpression))
        End Using
    End Function

    Public Function TmtItemsGetCountByFilter(OwnerId As Long, Optional Sku As String = Nothing, Optional Description As String = Nothing, Optional ItemTypeId As Long = Nothing, Optional Ean13 As String = Nothing, Optional Price As Decimal = Nothing, Optional Deleted As String = Nothing, Optional Sku2 As String = Nothing) As Long Implements IServiceOutbound.TmtItemsGetCountByFilter
        Using c As New ContextOutbound
            Return ItemsQuery(c, OwnerId, Sku, Description, ItemTypeId, Ean13, Price, Deleted, Sku2).LongCount()
        End Using
    End Function

    Public Function TmtItemsGetListVO2(OwnerId As Long, Optional Sku As String = Nothing, Optional Description As String = Nothing, Optional ItemTypeId As Long = Nothing, Optional Ean13 As String = Nothing) As List(Of VMT_ITEMS_VO2) Implements IServiceOutbound.TmtItemsGetListVO2
        Using c As New ContextOutbound
            ' Passing 0 and Nothing skips the price, deleted and second-SKU filters, so this list
            ' includes items whatever their deleted flag.
            Return ItemsQuery(c, OwnerId, Sku, Description, ItemTypeId, Ean13, 0, Nothing, Nothing).OrderBy(Function(x) x.MAI_SKU).ToList()
        End Using
    End Function

    Public Function TmtItemTypesGetCList(OwnerId As Long) As List(Of TMT_ITEM_TYPES_VL) Implements IServiceOutbound.TmtItemTypesGetCList
        Using c As New ContextOutbound
            ' Only the owner's item types with ITT_DELETED "N" are returned, sorted by description
            ' in the database and projected in memory.
            Return c.TMT_ITEM_TYPES.Where(Function(t) t.ITT_OWNER_ID = OwnerId AndAlso t.ITT_DELETED = "N").OrderBy(Function(t) t.ITT_DESCRIPTION).ToList() _
                .Select(Function(t) New TMT_ITEM_TYPES_VL With {.ITT_ID = t.ITT_ID, .ITT_DESCRIPTION = t.ITT_DESCRIPTION}).ToList()
        End Using
    End Function

    Public Function TinUomsGetCList() As List(Of TIN_UOMS_VL) Implements IServiceOutbound.TinUomsGetCList
        Using c As New ContextOutbound
            ' Unlike the item types, units are not limited to an owner. Every non-deleted unit is
            ' returned, sorted by description.
            Return c.TIN_UOMS.Where(Function(u) u.UOM_DELETED = "N").OrderBy(Function(u) u.UOM_DESCRIPTION).ToList() _
                .Select(Function(u) New TIN_UOMS_VL With {.UOM_ID = u.UOM_ID, .UOM_DESCRIPTION = u.UOM_DESCRIPTION}).ToList()
        End Using
    End Function

    ''' <summary>The units of a unit type (TIN_UOMS.UOM_TYPE_ID, the unit types of TMT_UOM_TYPES).</summary>
    Public Function TinUomsGetCListByTypeId(TypeId As Long) As List(Of TIN_UOMS_VL) Implements IServiceOutbound.TinUomsGetCListByTypeId
        Using c As New ContextOutbound
            ' The type id is sent as the bind variable :p_type rather than placed into the SQL
            ' text. The selected columns map by name onto TIN_UOMS_VL's properties.
            Return c.Database.SqlQuery(Of TIN_UOMS_VL)("SELECT UOM_ID, UOM_DESCRIPTION FROM TIN_UOMS WHERE UOM_TYPE_ID = :p_type AND UOM_DELETED = 'N' ORDER BY UOM_DESCRIPTION",
                                                      New Oracle.DataAccess.Client.OracleParameter("p_type", TypeId)).ToList()
        End Using
    End Function
#End Region

#Region "Booking"
    Public Sub CreateBooking(OutboundOrderId As Long, OwnerId As Long, DepotId As Long, StrategyId As Long, UName As String) Implements IServiceOutbound.CreateBooking
        Using c As New ContextOutbound
            ' No SaveChanges is called here, so the booking is written only by whatever the DAO
            ' does within this context.
            Call New TinItemBookingsDao(c).CreateBooking(OutboundOrderId, OwnerId, DepotId, StrategyId, UName)
        End Using
    End Sub

    Public Sub DeleteBooking(OutboundOrderId As Long, OwnerId As Long, DepotId As Long, UName As String) Implements IServiceOutbound.DeleteBooking
        Using c As New ContextOutbound
            ' As with CreateBooking, this method saves nothing itself. The context is disposed as
            ' soon as the DAO returns.
            Call New TinItemBookingsDao(c).DeleteBooking(OutboundOrderId, OwnerId, DepotId, UName)
        End Using
    End Sub
#End Region

End Class
