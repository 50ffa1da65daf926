' Exposes entity sets and wraps database functions as typed methods on an Entity Framework
' DbContext. Each wrapper turns every input argument into an ObjectParameter, carrying the value
' when one is given and only the CLR type when the argument is Nothing, so the database receives a
' typed null. It then calls ExecuteFunction by name on the ObjectContext that sits behind the
' DbContext. Output values come back through ObjectParameter arguments the caller creates and
' passes in. The wrappers pass these through untouched, so the caller reads their Value after the
' call returns.
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Objects

Partial Public Class ContextOutbound
    Inherits DbContext

    ''' <summary>
    ''' DbContext fills each public DbSet property that has a setter when the context is
    ''' constructed, so these need no explicit initialisation. Each type argument must be an entity
    ''' type in the model, or the first use of that set raises an error. Querying a set builds SQL
    ''' against its mapped table or view, and nothing is cached here between queries.
    ''' </summary>
    Public Property TMT_CUSTOMERS() As DbSet(Of TMT_CUSTOMERS)
    Public Property VIN_LPN_BOOKINGS_VO2() As DbSet(Of VIN_LPN_BOOKINGS_VO2)
    Public Property TIN_LPN_BOOKINGS() As DbSet(Of TIN_LPN_BOOKINGS)
    Public Property VOB_PICKING_TASKLINES_VO4() As DbSet(Of VOB_PICKING_TASKLINES_VO4)
    Public Property TSC_GROUP_MEMBERS() As DbSet(Of TSC_GROUP_MEMBERS)
    Public Property TSC_GROUP_RESOURCES() As DbSet(Of TSC_GROUP_RESOURCES)
    Public Property TSC_RESOURCES() As DbSet(Of TSC_RESOURCES)
    Public Property VOB_PICKINGLINE_ITEMS_VO1() As DbSet(Of VOB_PICKINGLINE_ITEMS_VO1)
    Public Property VMT_CUSTOMERS_VO1() As DbSet(Of VMT_CUSTOMERS_VO1)
    Public Property VLY_RACK_POSITIONS_VO1() As DbSet(Of VLY_RACK_POSITIONS_VO1)
    Public Property TMT_INTERFACE_DS() As DbSet(Of TMT_INTERFACE_DS)
    Public Property TIB_INBOUND_ORDERS() As DbSet(Of TIB_INBOUND_ORDERS)
    Public Property TIB_INBOUND_ORDERS_PREVIEW() As DbSet(Of TIB_INBOUND_ORDERS_PREVIEW)
    Public Property VOB_OUTBOUND_ORDERLINES_VO2() As DbSet(Of VOB_OUTBOUND_ORDERLINES_VO2)
    Public Property TOB_ORDERPLANNING_LINES() As DbSet(Of TOB_ORDERPLANNING_LINES)
    Public Property TOB_ORDERPLANNING_TYPES() As DbSet(Of TOB_ORDERPLANNING_TYPES)
    Public Property TOB_ORDERS_PLANNING() As DbSet(Of TOB_ORDERS_PLANNING)
    Public Property VOB_ORDERS_PLANNING_VO1() As DbSet(Of VOB_ORDERS_PLANNING_VO1)
    Public Property VOB_PROCESS_ORDERLINES_VO2() As DbSet(Of VOB_PROCESS_ORDERLINES_VO2)
    Public Property RPT_OUTBOUNDLINES_PROCESS_VO1() As DbSet(Of RPT_OUTBOUNDLINES_PROCESS_VO1)
    Public Property TOB_PICKING_TASKLINES() As DbSet(Of TOB_PICKING_TASKLINES)
    Public Property VOB_OUTBOUND_TASKS_VO1() As DbSet(Of VOB_OUTBOUND_TASKS_VO1)
    Public Property VMT_LOADER_LOG_VO1() As DbSet(Of VMT_LOADER_LOG_VO1)
    Public Property TIN_PACKING_SLIPLINES() As DbSet(Of TIN_PACKING_SLIPLINES)
    Public Property VOB_ORDERPLANNING_LINES() As DbSet(Of VOB_ORDERPLANNING_LINES)
    Public Property TMT_DOCUMENT_FILES() As DbSet(Of TMT_DOCUMENT_FILES)
    Public Property VOB_PICKING_TASKLINES_LPNS_VO1() As DbSet(Of VOB_PICKING_TASKLINES_LPNS_VO1)
    Public Property VOB_PICKING_TASKLINES_VO1() As DbSet(Of VOB_PICKING_TASKLINES_VO1)
    Public Property VOB_PROCESS_ORDERS_VO1() As DbSet(Of VOB_PROCESS_ORDERS_VO1)
    Public Property TOB_OUTBOUND_ORDERLINES() As DbSet(Of TOB_OUTBOUND_ORDERLINES)
    Public Property VOB_OUTBOUND_ORDERLINES_VO1() As DbSet(Of VOB_OUTBOUND_ORDERLINES_VO1)
    Public Property VIN_LPNITEMS_VO2() As DbSet(Of VIN_LPNITEMS_VO2)
    Public Property VIN_LPN_BOOKINGS_VO1() As DbSet(Of VIN_LPN_BOOKINGS_VO1)
    Public Property VIN_LPN_BOOKINGS_VO4() As DbSet(Of VIN_LPN_BOOKINGS_VO4)
    Public Property VMT_ITEMS_VO2() As DbSet(Of VMT_ITEMS_VO2)
    Public Property VMT_ITEMS_VO1() As DbSet(Of VMT_ITEMS_VO1)
    Public Property TMT_VEHICLE_TYPES() As DbSet(Of TMT_VEHICLE_TYPES)
    Public Property TIN_PACKING_SLIP() As DbSet(Of TIN_PACKING_SLIP)
    Public Property VOB_PICKING_TASKLINES_VO5() As DbSet(Of VOB_PICKING_TASKLINES_VO5)
    Public Property TMT_ITEM_TYPES() As DbSet(Of TMT_ITEM_TYPES)
    Public Property TOB_OUTBOUND_ORDERS() As DbSet(Of TOB_OUTBOUND_ORDERS)
    Public Property VIN_OUTBOUND_PACKINGSLIP_VO1() As DbSet(Of VIN_OUTBOUND_PACKINGSLIP_VO1)
    Public Property TMT_OWNER_DEPOTS() As DbSet(Of TMT_OWNER_DEPOTS)
    Public Property TMT_OUTBOUND_TYPES() As DbSet(Of TMT_OUTBOUND_TYPES)
    Public Property VIN_PACKING_SLIPLINES_VO1() As DbSet(Of VIN_PACKING_SLIPLINES_VO1)
    Public Property VMT_QA_STATE_TYPES_VO1() As DbSet(Of VMT_QA_STATE_TYPES_VO1)
    Public Property VMT_QUALITY_STATES_VO1() As DbSet(Of VMT_QUALITY_STATES_VO1)
    Public Property VOB_OUTBOUND_TASKS_VO5() As DbSet(Of VOB_OUTBOUND_TASKS_VO5)
    Public Property VOB_OUTBOUND_ORDERS_VO1() As DbSet(Of VOB_OUTBOUND_ORDERS_VO1)
    Public Property VOB_OUTBOUND_ORDERLINES_VO6() As DbSet(Of VOB_OUTBOUND_ORDERLINES_VO6)
    Public Property VMT_TASKS_VO1() As DbSet(Of VMT_TASKS_VO1)
    Public Property VMT_TASKS_VO2() As DbSet(Of VMT_TASKS_VO2)
    Public Property VOB_OUTBOUND_PACKINGSLIP_VO1() As DbSet(Of VOB_OUTBOUND_PACKINGSLIP_VO1)
    Public Property VOB_OUT_PACKINGSLIP_FULL_VO1() As DbSet(Of VOB_OUT_PACKINGSLIP_FULL_VO1)
    Public Property VOB_PICKING_TASKLINES_VO6() As DbSet(Of VOB_PICKING_TASKLINES_VO6)
    Public Property VOB_OUTBOUND_TASKS_VO3() As DbSet(Of VOB_OUTBOUND_TASKS_VO3)
    Public Property VOB_PICKING_TASKS_VO3() As DbSet(Of VOB_PICKING_TASKS_VO3)

    ''' <summary>
    ''' Sends the order id and user name to the database function of the same name. The Integer
    ''' returned by the non-generic ExecuteFunction is the affected-row count the provider reports,
    ''' not a value the function computes.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_CREATE_ORDER_PICKING(ByVal p_OUTBOUND_ORDER_ID As Nullable(Of Decimal), ByVal p_UNAME As String) As Integer
        ' When the nullable has no value, the parameter is built from GetType(Decimal) alone, so
        ' its Value stays null and is sent as a typed DB null. For example, Nothing yields
        ' P_OUTBOUND_ORDER_ID typed Decimal with no value, while 42D yields the same name carrying
        ' 42. The names given here must match the function import's parameter names.
        Dim p_OUTBOUND_ORDER_IDParameter As ObjectParameter = If(p_OUTBOUND_ORDER_ID.HasValue, New ObjectParameter("P_OUTBOUND_ORDER_ID", p_OUTBOUND_ORDER_ID), New ObjectParameter("P_OUTBOUND_ORDER_ID", GetType(Decimal)))

        ' Only Nothing becomes a null string parameter, and any other string is sent exactly as
        ' given with no trimming or checks.
        Dim p_UNAMEParameter As ObjectParameter = If(p_UNAME IsNot Nothing, New ObjectParameter("P_UNAME", p_UNAME), New ObjectParameter("P_UNAME", GetType(String)))

        ' The DirectCast reaches the ObjectContext underlying this DbContext, because DbContext
        ' has no ExecuteFunction of its own. The string must match a function import declared in
        ' the model.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_CREATE_ORDER_PICKING", p_OUTBOUND_ORDER_IDParameter, p_UNAMEParameter)
    End Function

    ''' <summary>
    ''' Has the same parameter shape and null handling as the create wrapper, and only the function
    ''' name differs. A caller can therefore pair the two calls for the same order id and user.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_DELETE_ORDER_PICKING(ByVal p_OUTBOUND_ORDER_ID As Nullable(Of Decimal), ByVal p_UNAME As String) As Integer
        Dim p_OUTBOUND_ORDER_IDParameter As ObjectParameter = If(p_OUTBOUND_ORDER_ID.HasValue, New ObjectParameter("P_OUTBOUND_ORDER_ID", p_OUTBOUND_ORDER_ID), New ObjectParameter("P_OUTBOUND_ORDER_ID", GetType(Decimal)))

        Dim p_UNAMEParameter As ObjectParameter = If(p_UNAME IsNot Nothing, New ObjectParameter("P_UNAME", p_UNAME), New ObjectParameter("P_UNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_DELETE_ORDER_PICKING", p_OUTBOUND_ORDER_IDParameter, p_UNAMEParameter)
    End Function

    ''' <summary>
    ''' Six inputs are converted, and p_MSG is forwarded unchanged as the last argument. The caller
    ''' must construct it with the output parameter's name and type, then read p_MSG.Value after the
    ''' call to get the message the function sets.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_VALIDATE_PACKING(ByVal p_ORDERID As Nullable(Of Decimal), ByVal p_SRCID As Nullable(Of Decimal), ByVal p_SRCTYPE As String, ByVal p_QUANTITY As Nullable(Of Decimal), ByVal p_DSTTYPE As String, ByVal p_DSTID As Nullable(Of Decimal), ByVal p_MSG As ObjectParameter) As Integer
        Dim p_ORDERIDParameter As ObjectParameter = If(p_ORDERID.HasValue, New ObjectParameter("P_ORDERID", p_ORDERID), New ObjectParameter("P_ORDERID", GetType(Decimal)))

        Dim p_SRCIDParameter As ObjectParameter = If(p_SRCID.HasValue, New ObjectParameter("P_SRCID", p_SRCID), New ObjectParameter("P_SRCID", GetType(Decimal)))

        Dim p_SRCTYPEParameter As ObjectParameter = If(p_SRCTYPE IsNot Nothing, New ObjectParameter("P_SRCTYPE", p_SRCTYPE), New ObjectParameter("P_SRCTYPE", GetType(String)))

        ' A null quantity is sent as a typed null, not as zero, so the function sees no quantity
        ' rather than a quantity of 0.
        Dim p_QUANTITYParameter As ObjectParameter = If(p_QUANTITY.HasValue, New ObjectParameter("P_QUANTITY", p_QUANTITY), New ObjectParameter("P_QUANTITY", GetType(Decimal)))

        Dim p_DSTTYPEParameter As ObjectParameter = If(p_DSTTYPE IsNot Nothing, New ObjectParameter("P_DSTTYPE", p_DSTTYPE), New ObjectParameter("P_DSTTYPE", GetType(String)))

        Dim p_DSTIDParameter As ObjectParameter = If(p_DSTID.HasValue, New ObjectParameter("P_DSTID", p_DSTID), New ObjectParameter("P_DSTID", GetType(Decimal)))

        ' Arguments go in the order ORDERID, SRCID, SRCTYPE, QUANTITY, DSTTYPE, DSTID, then the
        ' output message. The destination type comes before the destination id here, while the
        ' move wrapper takes the destination id first. Callers using both wrappers should not
        ' assume the same positional order.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_VALIDATE_PACKING", p_ORDERIDParameter, p_SRCIDParameter, p_SRCTYPEParameter, p_QUANTITYParameter, p_DSTTYPEParameter, p_DSTIDParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Takes thirteen inputs describing a source, a destination, a quantity, a reference, a user
    ''' and owner/depot ids, plus the caller-created output p_PACKINGMSG. Each input is converted
    ''' independently, so any combination of them may be Nothing and reach the function as typed
    ''' nulls.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_MOVE_PACKING(ByVal p_PROCESSID As Nullable(Of Decimal), ByVal p_SRCID As Nullable(Of Decimal), ByVal p_SRCTYPE As String, ByVal p_SRCREASON As String, ByVal p_DSTID As Nullable(Of Decimal), ByVal p_DSTTYPE As String, ByVal p_DSTREASON As String, ByVal p_QUANTITY As Nullable(Of Decimal), ByVal p_REFTYPE As String, ByVal p_REFID As Nullable(Of Decimal), ByVal p_USER As String, ByVal p_OWNERID As Nullable(Of Decimal), ByVal p_DEPOTID As Nullable(Of Decimal), ByVal p_PACKINGMSG As ObjectParameter) As Integer
        Dim p_PROCESSIDParameter As ObjectParameter = If(p_PROCESSID.HasValue, New ObjectParameter("P_PROCESSID", p_PROCESSID), New ObjectParameter("P_PROCESSID", GetType(Decimal)))

        Dim p_SRCIDParameter As ObjectParameter = If(p_SRCID.HasValue, New ObjectParameter("P_SRCID", p_SRCID), New ObjectParameter("P_SRCID", GetType(Decimal)))

        Dim p_SRCTYPEParameter As ObjectParameter = If(p_SRCTYPE IsNot Nothing, New ObjectParameter("P_SRCTYPE", p_SRCTYPE), New ObjectParameter("P_SRCTYPE", GetType(String)))

        ' The source and destination reasons are strings, so as with the other strings only
        ' Nothing turns into a null parameter.
        Dim p_SRCREASONParameter As ObjectParameter = If(p_SRCREASON IsNot Nothing, New ObjectParameter("P_SRCREASON", p_SRCREASON), New ObjectParameter("P_SRCREASON", GetType(String)))

        Dim p_DSTIDParameter As ObjectParameter = If(p_DSTID.HasValue, New ObjectParameter("P_DSTID", p_DSTID), New ObjectParameter("P_DSTID", GetType(Decimal)))

        Dim p_DSTTYPEParameter As ObjectParameter = If(p_DSTTYPE IsNot Nothing, New ObjectParameter("P_DSTTYPE", p_DSTTYPE), New ObjectParameter("P_DSTTYPE", GetType(String)))

        Dim p_DSTREASONParameter As ObjectParameter = If(p_DSTREASON IsNot Nothing, New ObjectParameter("P_DSTREASON", p_DSTREASON), New ObjectParameter("P_DSTREASON", GetType(String)))

        Dim p_QUANTITYParameter As ObjectParameter = If(p_QUANTITY.HasValue, New ObjectParameter("P_QUANTITY", p_QUANTITY), New ObjectParameter("P_QUANTITY", GetType(Decimal)))

        ' The reference type and id are converted separately. For example, p_REFTYPE Nothing with
        ' p_REFID 5 sends P_REFTYPE as a typed string null and P_REFID carrying 5.
        Dim p_REFTYPEParameter As ObjectParameter = If(p_REFTYPE IsNot Nothing, New ObjectParameter("P_REFTYPE", p_REFTYPE), New ObjectParameter("P_REFTYPE", GetType(String)))

        Dim p_REFIDParameter As ObjectParameter = If(p_REFID.HasValue, New ObjectParameter("P_REFID", p_REFID), New ObjectParameter("P_REFID", GetType(Decimal)))

        ' This parameter carries the user as P_USER, while the picking wrappers above send their
        ' user name as P_UNAME. Each name must match its own function import.
        Dim p_USERParameter As ObjectParameter = If(p_USER IsNot Nothing, New ObjectParameter("P_USER", p_USER), New ObjectParameter("P_USER", GetType(String)))

        Dim p_OWNERIDParameter As ObjectParameter = If(p_OWNERID.HasValue, New ObjectParameter("P_OWNERID", p_OWNERID), New ObjectParameter("P_OWNERID", GetType(Decimal)))

        Dim p_DEPOTIDParameter As ObjectParameter = If(p_DEPOTID.HasValue, New ObjectParameter("P_DEPOTID", p_DEPOTID), New ObjectParameter("P_DEPOTID", GetType(Decimal)))

        ' The output p_PACKINGMSG is passed last, after all thirteen converted inputs. Its Value
        ' is populated only once ExecuteFunction returns, so it must be read after this call.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_MOVE_PACKING", p_PROCESSIDParameter, p_SRCIDParameter, p_SRCTYPEParameter, p_SRCREASONParameter, p_DSTIDParameter, p_DSTTYPEParameter, p_DSTREASONParameter, p_QUANTITYParameter, p_REFTYPEParameter, p_REFIDParameter, p_USERParameter, p_OWNERIDParameter, p_DEPOTIDParameter, p_PACKINGMSG)
    End Function

    ''' <summary>
    ''' Takes a source order id and a user, plus a caller-created output p_MSG through which the
    ''' function reports its result text.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_COPY_OUTORDER(ByVal p_OBOSRCID As Nullable(Of Decimal), ByVal p_USER As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_OBOSRCIDParameter As ObjectParameter = If(p_OBOSRCID.HasValue, New ObjectParameter("P_OBOSRCID", p_OBOSRCID), New ObjectParameter("P_OBOSRCID", GetType(Decimal)))

        Dim p_USERParameter As ObjectParameter = If(p_USER IsNot Nothing, New ObjectParameter("P_USER", p_USER), New ObjectParameter("P_USER", GetType(String)))

        ' The returned Integer is again the provider's affected-row count. Any message from the
        ' function arrives only through p_MSG.Value.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_COPY_OUTORDER", p_OBOSRCIDParameter, p_USERParameter, p_MSG)
    End Function

End Class
