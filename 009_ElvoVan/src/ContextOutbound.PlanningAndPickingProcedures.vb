' Wraps a set of database stored routines for outbound planning, picking, booking and task
' maintenance, exposing each as a method on the shared ContextOutbound DbContext. Every method
' follows the same path: it turns each .NET input into a named ObjectParameter, then reaches the
' underlying ObjectContext through IObjectContextAdapter and calls ExecuteFunction with the
' routine name. Results come back through ObjectParameter objects that the caller creates and
' passes in, such as p_MSG, and whose Value is read after the call. Nothing is cached between
' calls; all state lives in the caller's parameters and the database.
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Objects

Partial Public Class ContextOutbound
    Inherits DbContext

    ''' <summary>
    ''' Runs PK_OUTB_MAIN_SP_DELETE_PROCESS for one process and user. p_MSG is passed through
    ''' untouched, so the caller must build it with the name the function import expects and then
    ''' read its Value once this returns. The Integer result is ExecuteFunction's return value, not
    ''' a status code from the routine.
    ''' </summary>
    Public Overridable Function PK_OUTB_MAIN_SP_DELETE_PROCESS(ByVal p_PROCESS_ID As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        ' A Nothing ID still becomes a parameter, built from the type and not a value, so EF knows
        ' it is a Decimal and sends a database null. For example, p_PROCESS_ID = Nothing gives
        ' ObjectParameter("P_PROCESS_ID", GetType(Decimal)) with a null Value; 42 gives Value 42.
        Dim p_PROCESS_IDParameter As ObjectParameter = If(p_PROCESS_ID.HasValue, New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID), New ObjectParameter("P_PROCESS_ID", GetType(Decimal)))

        ' Strings take the same approach, but only Nothing counts as missing. Any other string, of
        ' whatever length, is sent as a value.
        Dim p_USERNAMEParameter As ObjectParameter = If(Not (p_USERNAME Is Nothing), New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' DbContext does not expose ExecuteFunction itself, so the cast to IObjectContextAdapter
        ' reaches the ObjectContext underneath. The routine name must match a function import in
        ' the model, and each parameter name must match one of its parameters.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(
            "PK_OUTB_MAIN_SP_DELETE_PROCESS", p_PROCESS_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Same shape as the delete above but without a user name, so it takes only the process ID. Any
    ''' answer comes back solely through p_MSG.
    ''' </summary>
    Public Overridable Function PK_OUTB_MAIN_SP_DELETE_PROCESS_VLD(ByVal p_PROCESS_ID As Nullable(Of Decimal), ByVal p_MSG As ObjectParameter) As Integer
        Dim p_PROCESS_IDParameter As ObjectParameter = If(p_PROCESS_ID.HasValue, New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID), New ObjectParameter("P_PROCESS_ID", GetType(Decimal)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(
            "PK_OUTB_MAIN_SP_DELETE_PROCESS_VLD", p_PROCESS_IDParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Builds four input parameters for PK_BOOKING_SP_DELETE_BOOKING_ORDER in a fixed order: order,
    ''' owner, depot and then user. p_MSG is appended last as the caller's own output parameter.
    ''' </summary>
    Public Overridable Function PK_BOOKING_SP_DELETE_BOOKING_ORDER(ByVal p_OBO_ORDER_ID As Nullable(Of Decimal), ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_UNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_OBO_ORDER_IDParameter As ObjectParameter = If(p_OBO_ORDER_ID.HasValue, New ObjectParameter("P_OBO_ORDER_ID", p_OBO_ORDER_ID), New ObjectParameter("P_OBO_ORDER_ID", GetType(Decimal)))

        Dim p_OWNER_IDParameter As ObjectParameter = If(p_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", p_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Decimal)))

        Dim p_DEPOT_IDParameter As ObjectParameter = If(p_DEPOT_ID.HasValue, New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        ' This routine names its user parameter P_UNAME and not P_USERNAME. Copying the name from
        ' the other methods here would break the match with the function import.
        Dim p_UNAMEParameter As ObjectParameter = If(Not (p_UNAME Is Nothing), New ObjectParameter("P_UNAME", p_UNAME), New ObjectParameter("P_UNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(
            "PK_BOOKING_SP_DELETE_BOOKING_ORDER", p_OBO_ORDER_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Sends a task ID, a location type string, a location ID and a user to
    ''' PK_PICKING_SP_CLOSELPN_PICKINGTASK2. Each nullable input falls back to a typed null
    ''' independently, so any mix of missing values reaches the routine as database nulls.
    ''' </summary>
    Public Overridable Function PK_PICKING_SP_CLOSELPN_PICKINGTASK2(ByVal p_TPK_ID As Nullable(Of Decimal), ByVal p_LOCATION_TYPE As String, ByVal p_LOCATION_ID As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TPK_IDParameter As ObjectParameter = If(p_TPK_ID.HasValue, New ObjectParameter("P_TPK_ID", p_TPK_ID), New ObjectParameter("P_TPK_ID", GetType(Decimal)))

        Dim p_LOCATION_TYPEParameter As ObjectParameter = If(Not (p_LOCATION_TYPE Is Nothing), New ObjectParameter("P_LOCATION_TYPE", p_LOCATION_TYPE), New ObjectParameter("P_LOCATION_TYPE", GetType(String)))

        Dim p_LOCATION_IDParameter As ObjectParameter = If(p_LOCATION_ID.HasValue, New ObjectParameter("P_LOCATION_ID", p_LOCATION_ID), New ObjectParameter("P_LOCATION_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(Not (p_USERNAME Is Nothing), New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(
            "PK_PICKING_SP_CLOSELPN_PICKINGTASK2", p_TPK_IDParameter, p_LOCATION_TYPEParameter, p_LOCATION_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Besides p_MSG, the caller supplies three more output parameters: p_QTY_DIST, p_QTY_DIST_TASK
    ''' and p_MAI_SKU_OUT. All four are passed by reference to the caller's objects, so their Values
    ''' are readable on those same objects after the call. The SKU goes in as P_MAI_SKU and a
    ''' possibly different value can come back in p_MAI_SKU_OUT.
    ''' </summary>
    Public Overridable Function PK_PICKING_SP_PROCESS_PICKING_LINE2(ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_TPK_ID As Nullable(Of Decimal), ByVal p_MAI_SKU As String, ByVal p_QTY As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter, ByVal p_QTY_DIST As ObjectParameter, ByVal p_QTY_DIST_TASK As ObjectParameter, ByVal p_MAI_SKU_OUT As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter = If(p_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", p_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Decimal)))

        Dim p_DEPOT_IDParameter As ObjectParameter = If(p_DEPOT_ID.HasValue, New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        Dim p_TPK_IDParameter As ObjectParameter = If(p_TPK_ID.HasValue, New ObjectParameter("P_TPK_ID", p_TPK_ID), New ObjectParameter("P_TPK_ID", GetType(Decimal)))

        Dim p_MAI_SKUParameter As ObjectParameter = If(Not (p_MAI_SKU Is Nothing), New ObjectParameter("P_MAI_SKU", p_MAI_SKU), New ObjectParameter("P_MAI_SKU", GetType(String)))

        Dim p_QTYParameter As ObjectParameter = If(p_QTY.HasValue, New ObjectParameter("P_QTY", p_QTY), New ObjectParameter("P_QTY", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(Not (p_USERNAME Is Nothing), New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(
            "PK_PICKING_SP_PROCESS_PICKING_LINE2", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_TPK_IDParameter, p_MAI_SKUParameter, p_QTYParameter, p_USERNAMEParameter, p_MSG, p_QTY_DIST, p_QTY_DIST_TASK, p_MAI_SKU_OUT)
    End Function

    ''' <summary>
    ''' Identical signature, parameter names and order to PK_PICKING_SP_PROCESS_PICKING_LINE2. Only
    ''' the routine name passed to ExecuteFunction differs, so a caller can switch between the two
    ''' without changing how it builds or reads its parameters.
    ''' </summary>
    Public Overridable Function PK_PICKING_SP_PROCESS_PICKING_LINE3(ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_TPK_ID As Nullable(Of Decimal), ByVal p_MAI_SKU As String, ByVal p_QTY As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter, ByVal p_QTY_DIST As ObjectParameter, ByVal p_QTY_DIST_TASK As ObjectParameter, ByVal p_MAI_SKU_OUT As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter = If(p_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", p_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Decimal)))

        Dim p_DEPOT_IDParameter As ObjectParameter = If(p_DEPOT_ID.HasValue, New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        Dim p_TPK_IDParameter As ObjectParameter = If(p_TPK_ID.HasValue, New ObjectParameter("P_TPK_ID", p_TPK_ID), New ObjectParameter("P_TPK_ID", GetType(Decimal)))

        Dim p_MAI_SKUParameter As ObjectParameter = If(Not (p_MAI_SKU Is Nothing), New ObjectParameter("P_MAI_SKU", p_MAI_SKU), New ObjectParameter("P_MAI_SKU", GetType(String)))

        Dim p_QTYParameter As ObjectParameter = If(p_QTY.HasValue, New ObjectParameter("P_QTY", p_QTY), New ObjectParameter("P_QTY", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(Not (p_USERNAME Is Nothing), New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(
            "PK_PICKING_SP_PROCESS_PICKING_LINE3", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_TPK_IDParameter, p_MAI_SKUParameter, p_QTYParameter, p_USERNAMEParameter, p_MSG, p_QTY_DIST, p_QTY_DIST_TASK, p_MAI_SKU_OUT)
    End Function

    ''' <summary>
    ''' Passes owner, depot, picking task and user to PK_PICKING_SP_DELETE_PICKING_VALIDATE. The
    ''' Integer result is ExecuteFunction's return value, so any outcome of the check has to be read
    ''' from p_MSG.
    ''' </summary>
    Public Overridable Function PK_PICKING_SP_DELETE_PICKING_VALIDATE(ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_TPK_ID As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter = If(p_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", p_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Decimal)))

        Dim p_DEPOT_IDParameter As ObjectParameter = If(p_DEPOT_ID.HasValue, New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        Dim p_TPK_IDParameter As ObjectParameter = If(p_TPK_ID.HasValue, New ObjectParameter("P_TPK_ID", p_TPK_ID), New ObjectParameter("P_TPK_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(Not (p_USERNAME Is Nothing), New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(
            "PK_PICKING_SP_DELETE_PICKING_VALIDATE", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_TPK_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Takes a single string, sent as P_OBO_INVOICE. Only a Nothing string becomes a typed database
    ''' null; the message comes back through p_MSG.
    ''' </summary>
    Public Overridable Function PK_OUTB_MAIN_SP_ORDERS_EDIFACT(ByVal p_OBO_INVOICE As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_OBO_INVOICEParameter As ObjectParameter = If(Not (p_OBO_INVOICE Is Nothing), New ObjectParameter("P_OBO_INVOICE", p_OBO_INVOICE), New ObjectParameter("P_OBO_INVOICE", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(
            "PK_OUTB_MAIN_SP_ORDERS_EDIFACT", p_OBO_INVOICEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Sends an outbound order ID and a user to PK_OUTBOUND_SP_OUTBOUNDORDER_VLD. The only answer
    ''' it exposes is p_MSG, following the same output pattern as the other routines here.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_OUTBOUNDORDER_VLD(ByVal p_OUTBOUND_ORDER_ID As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_OUTBOUND_ORDER_IDParameter As ObjectParameter = If(p_OUTBOUND_ORDER_ID.HasValue, New ObjectParameter("P_OUTBOUND_ORDER_ID", p_OUTBOUND_ORDER_ID), New ObjectParameter("P_OUTBOUND_ORDER_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(Not (p_USERNAME Is Nothing), New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(
            "PK_OUTBOUND_SP_OUTBOUNDORDER_VLD", p_OUTBOUND_ORDER_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Unlike the other methods, this one returns its result in p_NEXTVAL and takes no p_MSG. The
    ''' caller passes a sequence name and an optional increment; a Nothing increment reaches the
    ''' routine as a Decimal-typed null, not as zero.
    ''' </summary>
    Public Overridable Function PK_UTIL_SP_SEQUENCE_NEXTVAL(ByVal p_SEQUENCE_NAME As String, ByVal p_INCREMENT As Nullable(Of Decimal), ByVal p_NEXTVAL As ObjectParameter) As Integer
        Dim p_SEQUENCE_NAMEParameter As ObjectParameter = If(Not (p_SEQUENCE_NAME Is Nothing), New ObjectParameter("P_SEQUENCE_NAME", p_SEQUENCE_NAME), New ObjectParameter("P_SEQUENCE_NAME", GetType(String)))

        Dim p_INCREMENTParameter As ObjectParameter = If(p_INCREMENT.HasValue, New ObjectParameter("P_INCREMENT", p_INCREMENT), New ObjectParameter("P_INCREMENT", GetType(Decimal)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(
            "PK_UTIL_SP_SEQUENCE_NEXTVAL", p_SEQUENCE_NAMEParameter, p_INCREMENTParameter, p_NEXTVAL)
    End Function

    ''' <summary>
    ''' P_OPL_IDS carries several IDs in one string. This method passes it through unchanged, so
    ''' whatever separator the stored routine parses has to be applied by the caller.
    ''' </summary>
    Public Overridable Function PK_OUTB_MAIN_SP_ORDEPLANNING_LINES_DELETE(ByVal p_OPL_IDS As String, ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_OPL_IDSParameter As ObjectParameter = If(Not (p_OPL_IDS Is Nothing), New ObjectParameter("P_OPL_IDS", p_OPL_IDS), New ObjectParameter("P_OPL_IDS", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(Not (p_USERNAME Is Nothing), New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(
            "PK_OUTB_MAIN_SP_ORDEPLANNING_LINES_DELETE", p_OPL_IDSParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' P_ORDERPLANNING_ID is built as an Integer, not a Decimal, in both the value and the null
    ''' case. The .NET type of the typed null must match the type the function import declares for
    ''' that parameter.
    ''' </summary>
    Public Overridable Function PK_OUTB_MAIN_SP_ORDERPLANNING_LINES_CREATE(ByVal p_ORDERPLANNING_ID As Nullable(Of Integer), ByVal p_PROCESSORDER_IDS As String, ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_ORDERPLANNING_IDParameter As ObjectParameter = If(p_ORDERPLANNING_ID.HasValue, New ObjectParameter("P_ORDERPLANNING_ID", p_ORDERPLANNING_ID), New ObjectParameter("P_ORDERPLANNING_ID", GetType(Integer)))

        ' Several process-order IDs share one string parameter, forwarded as given with no
        ' splitting or checking here.
        Dim p_PROCESSORDER_IDSParameter As ObjectParameter = If(Not (p_PROCESSORDER_IDS Is Nothing), New ObjectParameter("P_PROCESSORDER_IDS", p_PROCESSORDER_IDS), New ObjectParameter("P_PROCESSORDER_IDS", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(Not (p_USERNAME Is Nothing), New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(
            "PK_OUTB_MAIN_SP_ORDERPLANNING_LINES_CREATE", p_ORDERPLANNING_IDParameter, p_PROCESSORDER_IDSParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Deletes by P_OPN_ID, which is Integer-typed like the planning ID above. The user name and
    ''' p_MSG follow the shared pattern.
    ''' </summary>
    Public Overridable Function PK_OUTB_MAIN_SP_ORDERS_PLANNING_DELETE(ByVal p_OPN_ID As Nullable(Of Integer), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_OPN_IDParameter As ObjectParameter = If(p_OPN_ID.HasValue, New ObjectParameter("P_OPN_ID", p_OPN_ID), New ObjectParameter("P_OPN_ID", GetType(Integer)))

        Dim p_USERNAMEParameter As ObjectParameter = If(Not (p_USERNAME Is Nothing), New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(
            "PK_OUTB_MAIN_SP_ORDERS_PLANNING_DELETE", p_OPN_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Mixes types within one call: the planning ID is Integer but the planning type ID is Decimal.
    ''' Each typed-null fallback repeats its own parameter's type, so changing one parameter's type
    ''' means changing both branches of its If.
    ''' </summary>
    Public Overridable Function PK_OUTB_MAIN_SP_ORDERS_PLANNING_UPDATE(ByVal p_OPN_ID As Nullable(Of Integer), ByVal p_OPN_NAME As String, ByVal p_ORDERPLANNING_TYPE_ID As Nullable(Of Decimal), ByVal p_OPN_DESCRIPTION As String, ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_OPN_IDParameter As ObjectParameter = If(p_OPN_ID.HasValue, New ObjectParameter("P_OPN_ID", p_OPN_ID), New ObjectParameter("P_OPN_ID", GetType(Integer)))

        Dim p_OPN_NAMEParameter As ObjectParameter = If(Not (p_OPN_NAME Is Nothing), New ObjectParameter("P_OPN_NAME", p_OPN_NAME), New ObjectParameter("P_OPN_NAME", GetType(String)))

        Dim p_ORDERPLANNING_TYPE_IDParameter As ObjectParameter = If(p_ORDERPLANNING_TYPE_ID.HasValue, New ObjectParameter("P_ORDERPLANNING_TYPE_ID", p_ORDERPLANNING_TYPE_ID), New ObjectParameter("P_ORDERPLANNING_TYPE_ID", GetType(Decimal)))

        Dim p_OPN_DESCRIPTIONParameter As ObjectParameter = If(Not (p_OPN_DESCRIPTION Is Nothing), New ObjectParameter("P_OPN_DESCRIPTION", p_OPN_DESCRIPTION), New ObjectParameter("P_OPN_DESCRIPTION", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(Not (p_USERNAME Is Nothing), New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(
            "PK_OUTB_MAIN_SP_ORDERS_PLANNING_UPDATE", p_OPN_IDParameter, p_OPN_NAMEParameter, p_ORDERPLANNING_TYPE_IDParameter, p_OPN_DESCRIPTIONParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Here owner, depot and planning type are all Integer, whereas the picking methods send the
    ''' same owner and depot names as Decimal. Two outputs come back: p_MSG and p_OPN_ID. The
    ''' p_OPN_ID object can then feed P_OPN_ID into the update and delete methods above once the
    ''' caller reads its Value.
    ''' </summary>
    Public Overridable Function PK_OUTB_MAIN_SP_ORDERS_PLANNING_CREATE(ByVal p_OWNER_ID As Nullable(Of Integer), ByVal p_DEPOT_ID As Nullable(Of Integer), ByVal p_OPN_NAME As String, ByVal p_ORDERPLANNING_TYPE_ID As Nullable(Of Integer), ByVal p_OPN_DESCRIPTION As String, ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter, ByVal p_OPN_ID As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter = If(p_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", p_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Integer)))

        Dim p_DEPOT_IDParameter As ObjectParameter = If(p_DEPOT_ID.HasValue, New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New ObjectParameter("P_DEPOT_ID", GetType(Integer)))

        Dim p_OPN_NAMEParameter As ObjectParameter = If(Not (p_OPN_NAME Is Nothing), New ObjectParameter("P_OPN_NAME", p_OPN_NAME), New ObjectParameter("P_OPN_NAME", GetType(String)))

        Dim p_ORDERPLANNING_TYPE_IDParameter As ObjectParameter = If(p_ORDERPLANNING_TYPE_ID.HasValue, New ObjectParameter("P_ORDERPLANNING_TYPE_ID", p_ORDERPLANNING_TYPE_ID), New ObjectParameter("P_ORDERPLANNING_TYPE_ID", GetType(Integer)))

        Dim p_OPN_DESCRIPTIONParameter As ObjectParameter = If(Not (p_OPN_DESCRIPTION Is Nothing), New ObjectParameter("P_OPN_DESCRIPTION", p_OPN_DESCRIPTION), New ObjectParameter("P_OPN_DESCRIPTION", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(Not (p_USERNAME Is Nothing), New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(
            "PK_OUTB_MAIN_SP_ORDERS_PLANNING_CREATE", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_OPN_NAMEParameter, p_ORDERPLANNING_TYPE_IDParameter, p_OPN_DESCRIPTIONParameter, p_USERNAMEParameter, p_MSG, p_OPN_ID)
    End Function

    ''' <summary>
    ''' Owner and depot go in as Integer here. The picking tasks are one string, P_TPK_IDS, and not
    ''' the single Decimal P_TPK_ID used by the per-line methods, so one call covers however many
    ''' IDs the string holds.
    ''' </summary>
    Public Overridable Function PK_PICKING_SP_PROCESS_PICKING_ALL(ByVal p_OWNER_ID As Nullable(Of Integer), ByVal p_DEPOT_ID As Nullable(Of Integer), ByVal p_TPK_IDS As String, ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter = If(p_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", p_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Integer)))

        Dim p_DEPOT_IDParameter As ObjectParameter = If(p_DEPOT_ID.HasValue, New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New ObjectParameter("P_DEPOT_ID", GetType(Integer)))

        Dim p_TPK_IDSParameter As ObjectParameter = If(Not (p_TPK_IDS Is Nothing), New ObjectParameter("P_TPK_IDS", p_TPK_IDS), New ObjectParameter("P_TPK_IDS", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(Not (p_USERNAME Is Nothing), New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(
            "PK_PICKING_SP_PROCESS_PICKING_ALL", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_TPK_IDSParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Three caller-supplied output parameters follow the inputs: p_MSG, p_INSERTED_ROWS and
    ''' p_ROWS_READ. Their order in the ExecuteFunction call matches the method signature.
    ''' </summary>
    Public Overridable Function PK_OUTB_MAIN_SP_OUTBOUNDORDERS_IMPORT_WZRD(ByVal p_PROCESS_ID As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter, ByVal p_INSERTED_ROWS As ObjectParameter, ByVal p_ROWS_READ As ObjectParameter) As Integer
        Dim p_PROCESS_IDParameter As ObjectParameter = If(p_PROCESS_ID.HasValue, New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID), New ObjectParameter("P_PROCESS_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(Not (p_USERNAME Is Nothing), New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(
            "PK_OUTB_MAIN_SP_OUTBOUNDORDERS_IMPORT_WZRD", p_PROCESS_IDParameter, p_USERNAMEParameter, p_MSG, p_INSERTED_ROWS, p_ROWS_READ)
    End Function

    ''' <summary>
    ''' Several task IDs travel in the single string P_TASKS_ID and are passed through as given,
    ''' along with the user.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_CANCEL_ALL(ByVal p_TASKS_ID As String, ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TASKS_IDParameter As ObjectParameter = If(Not (p_TASKS_ID Is Nothing), New ObjectParameter("P_TASKS_ID", p_TASKS_ID), New ObjectParameter("P_TASKS_ID", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(Not (p_USERNAME Is Nothing), New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(
            "PK_MAINTENANCE_SP_TASKS_CANCEL_ALL", p_TASKS_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Same inputs and output as PK_MAINTENANCE_SP_TASKS_CANCEL_ALL above; the two methods differ
    ''' only in the routine name passed to ExecuteFunction.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_COMPLETE_ALL(ByVal p_TASKS_ID As String, ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TASKS_IDParameter As ObjectParameter = If(Not (p_TASKS_ID Is Nothing), New ObjectParameter("P_TASKS_ID", p_TASKS_ID), New ObjectParameter("P_TASKS_ID", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(Not (p_USERNAME Is Nothing), New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(
            "PK_MAINTENANCE_SP_TASKS_COMPLETE_ALL", p_TASKS_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

End Class
