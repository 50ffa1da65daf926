' Exposes a set of database function calls on the outbound context, each a method that turns its
' .NET arguments into named ObjectParameter objects and hands them to the ObjectContext's
' ExecuteFunction under a fixed function name. Every input follows one pattern: a present value
' becomes a value parameter, and a missing one becomes a typed parameter with no value, so the
' database receives null. Result objects such as p_MSG are created by the caller, passed through
' untouched and read back by the caller once the call returns. The methods share nothing but the
' underlying ObjectContext and never call one another, so any sequencing, such as running a _VLD
' call before its counterpart, is left entirely to the caller.
Imports System.Data.Entity
Imports System.Data.Objects
Imports System.Data.Entity.Infrastructure

Partial Public Class ContextOutbound
    Inherits DbContext

    ''' <summary>
    ''' Sends twelve arguments to PK_OUTBOUND_SP_PRO_ORDERS_AND_LINES: eleven are wrapped here and
    ''' p_MSG is forwarded as given. It is the widest call in the class and the only one that uses
    ''' P_ACTION, P_DESCRIPTION, P_STAGE_TYPE and P_STAGE_ID. The returned integer is whatever
    ''' ExecuteFunction reports for the call; the method adds no status of its own.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_PRO_ORDERS_AND_LINES(p_ACTION As String, p_PROCESS_ORDER_ID As Nullable(Of Decimal), p_PROCESS_TYPE_ID As Nullable(Of Decimal), p_OUT_ORDERS As String, p_COUNT_ORDERS As Nullable(Of Decimal), p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_DESCRIPTION As String, p_STAGE_TYPE As String, p_STAGE_ID As Nullable(Of Decimal), p_USER As String, p_MSG As ObjectParameter) As Integer
        Dim pACTIONParameter As ObjectParameter
        ' Strings are tested with IsNot Nothing rather than for content, so only Nothing takes the
        ' typed-null branch and any other string is sent as a value.
        If p_ACTION IsNot Nothing Then
            pACTIONParameter = New ObjectParameter("P_ACTION", p_ACTION)
        Else
            ' The value overload of ObjectParameter infers the parameter type from its argument
            ' and cannot do so from Nothing, so the type overload is used instead: it declares
            ' P_ACTION as String and leaves its value null.
            pACTIONParameter = New ObjectParameter("P_ACTION", GetType(String))
        End If

        Dim pPROCESS_ORDER_IDParameter As ObjectParameter
        ' Example: p_PROCESS_ORDER_ID = 42 has HasValue True, so P_PROCESS_ORDER_ID carries 42D;
        ' p_PROCESS_ORDER_ID = Nothing takes the Else branch and P_PROCESS_ORDER_ID goes out as a
        ' Decimal-typed null.
        If p_PROCESS_ORDER_ID.HasValue Then
            pPROCESS_ORDER_IDParameter = New ObjectParameter("P_PROCESS_ORDER_ID", p_PROCESS_ORDER_ID)
        Else
            ' Decimal is named explicitly so the parameter has the same type whether or not a
            ' value was supplied; only its value differs between the two branches.
            pPROCESS_ORDER_IDParameter = New ObjectParameter("P_PROCESS_ORDER_ID", GetType(Decimal))
        End If

        Dim pPROCESS_TYPE_IDParameter As ObjectParameter
        If p_PROCESS_TYPE_ID.HasValue Then
            pPROCESS_TYPE_IDParameter = New ObjectParameter("P_PROCESS_TYPE_ID", p_PROCESS_TYPE_ID)
        Else
            pPROCESS_TYPE_IDParameter = New ObjectParameter("P_PROCESS_TYPE_ID", GetType(Decimal))
        End If

        ' p_OUT_ORDERS is a single string rather than a collection, so whatever set of orders it
        ' stands for must already be encoded by the caller; this method forwards it unchanged.
        Dim pOUT_ORDERSParameter As ObjectParameter
        If p_OUT_ORDERS IsNot Nothing Then
            pOUT_ORDERSParameter = New ObjectParameter("P_OUT_ORDERS", p_OUT_ORDERS)
        Else
            pOUT_ORDERSParameter = New ObjectParameter("P_OUT_ORDERS", GetType(String))
        End If

        ' p_COUNT_ORDERS is forwarded on its own and is neither derived from nor compared with
        ' p_OUT_ORDERS, so keeping the two consistent is up to the caller.
        Dim pCOUNT_ORDERSParameter As ObjectParameter
        If p_COUNT_ORDERS.HasValue Then
            pCOUNT_ORDERSParameter = New ObjectParameter("P_COUNT_ORDERS", p_COUNT_ORDERS)
        Else
            pCOUNT_ORDERSParameter = New ObjectParameter("P_COUNT_ORDERS", GetType(Decimal))
        End If

        ' P_OWNER_ID and P_DEPOT_ID are built this way in every method except the three
        ' PK_BOOKING_SP_PRO_BOOKING_* calls, which take neither.
        Dim pOWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Decimal))
        End If

        Dim pDEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Decimal))
        End If

        Dim pDESCRIPTIONParameter As ObjectParameter
        If p_DESCRIPTION IsNot Nothing Then
            pDESCRIPTIONParameter = New ObjectParameter("P_DESCRIPTION", p_DESCRIPTION)
        Else
            pDESCRIPTIONParameter = New ObjectParameter("P_DESCRIPTION", GetType(String))
        End If

        Dim pSTAGE_TYPEParameter As ObjectParameter
        If p_STAGE_TYPE IsNot Nothing Then
            pSTAGE_TYPEParameter = New ObjectParameter("P_STAGE_TYPE", p_STAGE_TYPE)
        Else
            pSTAGE_TYPEParameter = New ObjectParameter("P_STAGE_TYPE", GetType(String))
        End If

        Dim pSTAGE_IDParameter As ObjectParameter
        If p_STAGE_ID.HasValue Then
            pSTAGE_IDParameter = New ObjectParameter("P_STAGE_ID", p_STAGE_ID)
        Else
            pSTAGE_IDParameter = New ObjectParameter("P_STAGE_ID", GetType(Decimal))
        End If

        ' The user argument is named P_USER here, while most methods use P_UNAME and
        ' PK_OUTB_MAIN_SP_OUTBOUND_COMPLETE uses P_USERNAME; the spellings are not
        ' interchangeable, since each string is the parameter name handed to ExecuteFunction.
        Dim pUSERParameter As ObjectParameter
        If p_USER IsNot Nothing Then
            pUSERParameter = New ObjectParameter("P_USER", p_USER)
        Else
            pUSERParameter = New ObjectParameter("P_USER", GetType(String))
        End If

        ' ExecuteFunction runs the named function at once rather than at SaveChanges, and p_MSG is
        ' passed last and unwrapped, so the caller's own object receives whatever the call writes
        ' back.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_PRO_ORDERS_AND_LINES", pACTIONParameter, pPROCESS_ORDER_IDParameter, pPROCESS_TYPE_IDParameter, pOUT_ORDERSParameter, pCOUNT_ORDERSParameter, pOWNER_IDParameter, pDEPOT_IDParameter, pDESCRIPTIONParameter, pSTAGE_TYPEParameter, pSTAGE_IDParameter, pUSERParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Wraps three ids and forwards p_MSG to PK_OUTBOUND_SP_DELETE_PROCESS_ORDERS_VLD. Like every
    ''' _VLD method in this class it takes no user name, and nothing here requires it to run before
    ''' or after any other call.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_DELETE_PROCESS_ORDERS_VLD(p_PROCESS_ORDER_ID As Nullable(Of Decimal), p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_MSG As ObjectParameter) As Integer
        Dim pPROCESS_ORDER_IDParameter As ObjectParameter
        ' A process order id of Nothing is not rejected here; it reaches the database as a null
        ' P_PROCESS_ORDER_ID, and how that is handled is outside this method.
        If p_PROCESS_ORDER_ID.HasValue Then
            pPROCESS_ORDER_IDParameter = New ObjectParameter("P_PROCESS_ORDER_ID", p_PROCESS_ORDER_ID)
        Else
            pPROCESS_ORDER_IDParameter = New ObjectParameter("P_PROCESS_ORDER_ID", GetType(Decimal))
        End If

        Dim pOWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Decimal))
        End If

        Dim pDEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Decimal))
        End If

        ' Parameters go out in the method's own argument order, with the caller's p_MSG last;
        ' p_MSG is not checked or initialised here, so the caller must supply a usable
        ' ObjectParameter.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_DELETE_PROCESS_ORDERS_VLD", pPROCESS_ORDER_IDParameter, pOWNER_IDParameter, pDEPOT_IDParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Sends P_OUT_PROCESS as one string together with owner, depot and user name, and forwards
    ''' four caller-owned ObjectParameter objects. Because the same p_PROCESSED, p_SKIPPED, p_ERROR
    ''' and p_MSG instances are passed straight through, the caller reads all four Value properties
    ''' after the call returns; this method reads none of them.
    ''' </summary>
    Public Overridable Function PK_BOOKING_SP_DELETE_BOOKING_MANY_PROCESS(p_OUT_PROCESS As String, p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_UNAME As String, p_PROCESSED As ObjectParameter, p_SKIPPED As ObjectParameter, p_ERROR As ObjectParameter, p_MSG As ObjectParameter) As Integer
        Dim pOUT_PROCESSParameter As ObjectParameter
        If p_OUT_PROCESS IsNot Nothing Then
            pOUT_PROCESSParameter = New ObjectParameter("P_OUT_PROCESS", p_OUT_PROCESS)
        Else
            pOUT_PROCESSParameter = New ObjectParameter("P_OUT_PROCESS", GetType(String))
        End If

        Dim pOWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Decimal))
        End If

        Dim pDEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Decimal))
        End If

        Dim pUNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            pUNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            pUNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' The eight parameters go out in declaration order: the four wrapped inputs first, then
        ' the four caller objects.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_BOOKING_SP_DELETE_BOOKING_MANY_PROCESS", pOUT_PROCESSParameter, pOWNER_IDParameter, pDEPOT_IDParameter, pUNAMEParameter, p_PROCESSED, p_SKIPPED, p_ERROR, p_MSG)
    End Function

    ''' <summary>
    ''' Shares P_PROCESS_ORDER_ID, P_OWNER_ID, P_DEPOT_ID and P_STRATEGY_ID with
    ''' PK_PICKING_JOBS_SP_CREATE_PICKING_JOBS_VLD and adds P_UNAME. Nothing here carries values
    ''' from one call to the other, so a caller running both must pass the same four values to each.
    ''' </summary>
    Public Overridable Function PK_PICKING_JOBS_SP_CREATE_PICKING_JOBS(p_PROCESS_ORDER_ID As Nullable(Of Decimal), p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_STRATEGY_ID As Nullable(Of Decimal), p_UNAME As String, p_MSG As ObjectParameter) As Integer
        Dim pPROCESS_ORDER_IDParameter As ObjectParameter
        If p_PROCESS_ORDER_ID.HasValue Then
            pPROCESS_ORDER_IDParameter = New ObjectParameter("P_PROCESS_ORDER_ID", p_PROCESS_ORDER_ID)
        Else
            pPROCESS_ORDER_IDParameter = New ObjectParameter("P_PROCESS_ORDER_ID", GetType(Decimal))
        End If

        Dim pOWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Decimal))
        End If

        Dim pDEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Decimal))
        End If

        Dim pSTRATEGY_IDParameter As ObjectParameter
        ' When the caller has no strategy, P_STRATEGY_ID is sent as a Decimal-typed null; this
        ' method supplies no default value.
        If p_STRATEGY_ID.HasValue Then
            pSTRATEGY_IDParameter = New ObjectParameter("P_STRATEGY_ID", p_STRATEGY_ID)
        Else
            pSTRATEGY_IDParameter = New ObjectParameter("P_STRATEGY_ID", GetType(Decimal))
        End If

        Dim pUNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            pUNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            pUNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' Only p_MSG comes back through a parameter; unlike the two many-process booking calls
        ' there are no processed, skipped or error counters.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_PICKING_JOBS_SP_CREATE_PICKING_JOBS", pPROCESS_ORDER_IDParameter, pOWNER_IDParameter, pDEPOT_IDParameter, pSTRATEGY_IDParameter, pUNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Takes the same four ids as PK_PICKING_JOBS_SP_CREATE_PICKING_JOBS but no user name, and
    ''' reports only through p_MSG and its return value. Nothing in this class invokes it
    ''' automatically before the create call.
    ''' </summary>
    Public Overridable Function PK_PICKING_JOBS_SP_CREATE_PICKING_JOBS_VLD(p_PROCESS_ORDER_ID As Nullable(Of Decimal), p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_STRATEGY_ID As Nullable(Of Decimal), p_MSG As ObjectParameter) As Integer
        Dim pPROCESS_ORDER_IDParameter As ObjectParameter
        If p_PROCESS_ORDER_ID.HasValue Then
            pPROCESS_ORDER_IDParameter = New ObjectParameter("P_PROCESS_ORDER_ID", p_PROCESS_ORDER_ID)
        Else
            pPROCESS_ORDER_IDParameter = New ObjectParameter("P_PROCESS_ORDER_ID", GetType(Decimal))
        End If

        Dim pOWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Decimal))
        End If

        Dim pDEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Decimal))
        End If

        Dim pSTRATEGY_IDParameter As ObjectParameter
        If p_STRATEGY_ID.HasValue Then
            pSTRATEGY_IDParameter = New ObjectParameter("P_STRATEGY_ID", p_STRATEGY_ID)
        Else
            pSTRATEGY_IDParameter = New ObjectParameter("P_STRATEGY_ID", GetType(Decimal))
        End If

        ' ExecuteFunction does not call SaveChanges, so entity changes already tracked by this
        ' context are neither saved nor discarded by this call.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_PICKING_JOBS_SP_CREATE_PICKING_JOBS_VLD", pPROCESS_ORDER_IDParameter, pOWNER_IDParameter, pDEPOT_IDParameter, pSTRATEGY_IDParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Takes process order, owner, depot and user name, but unlike the create counterpart no
    ''' strategy id.
    ''' </summary>
    Public Overridable Function PK_PICKING_JOBS_SP_DELETE_PICKING_JOBS(p_PROCESS_ORDER_ID As Nullable(Of Decimal), p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_UNAME As String, p_MSG As ObjectParameter) As Integer
        Dim pPROCESS_ORDER_IDParameter As ObjectParameter
        If p_PROCESS_ORDER_ID.HasValue Then
            pPROCESS_ORDER_IDParameter = New ObjectParameter("P_PROCESS_ORDER_ID", p_PROCESS_ORDER_ID)
        Else
            pPROCESS_ORDER_IDParameter = New ObjectParameter("P_PROCESS_ORDER_ID", GetType(Decimal))
        End If

        Dim pOWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Decimal))
        End If

        Dim pDEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Decimal))
        End If

        Dim pUNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            pUNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            pUNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' The result integer and p_MSG are the only outputs; no entities are loaded or changed in
        ' this context's change tracker by the call.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_PICKING_JOBS_SP_DELETE_PICKING_JOBS", pPROCESS_ORDER_IDParameter, pOWNER_IDParameter, pDEPOT_IDParameter, pUNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Same three ids as the delete call without the user name, with p_MSG as the only output
    ''' parameter.
    ''' </summary>
    Public Overridable Function PK_PICKING_JOBS_SP_DELETE_PICKING_JOBS_VLD(p_PROCESS_ORDER_ID As Nullable(Of Decimal), p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_MSG As ObjectParameter) As Integer
        Dim pPROCESS_ORDER_IDParameter As ObjectParameter
        If p_PROCESS_ORDER_ID.HasValue Then
            pPROCESS_ORDER_IDParameter = New ObjectParameter("P_PROCESS_ORDER_ID", p_PROCESS_ORDER_ID)
        Else
            pPROCESS_ORDER_IDParameter = New ObjectParameter("P_PROCESS_ORDER_ID", GetType(Decimal))
        End If

        Dim pOWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Decimal))
        End If

        Dim pDEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Decimal))
        End If

        ' Returns directly, so a database error surfaces to the caller as an exception from
        ' ExecuteFunction rather than through p_MSG.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_PICKING_JOBS_SP_DELETE_PICKING_JOBS_VLD", pPROCESS_ORDER_IDParameter, pOWNER_IDParameter, pDEPOT_IDParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Mirrors PK_BOOKING_SP_DELETE_BOOKING_MANY_PROCESS with an extra P_STRATEGY_ID between depot
    ''' and user name, and returns the same four caller-owned result objects.
    ''' </summary>
    Public Overridable Function PK_BOOKING_SP_CREATE_BOOKING_MANY_PROCESS(p_OUT_PROCESS As String, p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_STRATEGY_ID As Nullable(Of Decimal), p_UNAME As String, p_PROCESSED As ObjectParameter, p_SKIPPED As ObjectParameter, p_ERROR As ObjectParameter, p_MSG As ObjectParameter) As Integer
        Dim pOUT_PROCESSParameter As ObjectParameter
        If p_OUT_PROCESS IsNot Nothing Then
            pOUT_PROCESSParameter = New ObjectParameter("P_OUT_PROCESS", p_OUT_PROCESS)
        Else
            pOUT_PROCESSParameter = New ObjectParameter("P_OUT_PROCESS", GetType(String))
        End If

        Dim pOWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Decimal))
        End If

        Dim pDEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Decimal))
        End If

        Dim pSTRATEGY_IDParameter As ObjectParameter
        If p_STRATEGY_ID.HasValue Then
            pSTRATEGY_IDParameter = New ObjectParameter("P_STRATEGY_ID", p_STRATEGY_ID)
        Else
            pSTRATEGY_IDParameter = New ObjectParameter("P_STRATEGY_ID", GetType(Decimal))
        End If

        Dim pUNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            pUNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            pUNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' Nine parameters in declaration order: five wrapped inputs, then p_PROCESSED, p_SKIPPED,
        ' p_ERROR and p_MSG exactly as the caller created them.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_BOOKING_SP_CREATE_BOOKING_MANY_PROCESS", pOUT_PROCESSParameter, pOWNER_IDParameter, pDEPOT_IDParameter, pSTRATEGY_IDParameter, pUNAMEParameter, p_PROCESSED, p_SKIPPED, p_ERROR, p_MSG)
    End Function

    ''' <summary>
    ''' Its first argument is P_TOB_ID rather than a process or order id, and its user argument is
    ''' P_USERNAME; both are the names ExecuteFunction binds to, so they cannot be swapped for the
    ''' spellings other methods use.
    ''' </summary>
    Public Overridable Function PK_OUTB_MAIN_SP_OUTBOUND_COMPLETE(p_TOB_ID As Nullable(Of Decimal), p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim pTOB_IDParameter As ObjectParameter
        If p_TOB_ID.HasValue Then
            pTOB_IDParameter = New ObjectParameter("P_TOB_ID", p_TOB_ID)
        Else
            pTOB_IDParameter = New ObjectParameter("P_TOB_ID", GetType(Decimal))
        End If

        Dim pOWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Decimal))
        End If

        Dim pDEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Decimal))
        End If

        Dim pUSERNAMEParameter As ObjectParameter
        If p_USERNAME IsNot Nothing Then
            pUSERNAMEParameter = New ObjectParameter("P_USERNAME", p_USERNAME)
        Else
            pUSERNAMEParameter = New ObjectParameter("P_USERNAME", GetType(String))
        End If

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTB_MAIN_SP_OUTBOUND_COMPLETE", pTOB_IDParameter, pOWNER_IDParameter, pDEPOT_IDParameter, pUSERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Identifies its target by the single id P_OBO_ORDER_ID and otherwise takes the same owner,
    ''' depot, strategy and user name inputs as the many-process booking create, but returns only
    ''' p_MSG and no counters.
    ''' </summary>
    Public Overridable Function PK_BOOKING_SP_PROCESS_BOOKING(p_OBO_ORDER_ID As Nullable(Of Decimal), p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_STRATEGY_ID As Nullable(Of Decimal), p_UNAME As String, p_MSG As ObjectParameter) As Integer
        Dim pOBO_ORDER_IDParameter As ObjectParameter
        If p_OBO_ORDER_ID.HasValue Then
            pOBO_ORDER_IDParameter = New ObjectParameter("P_OBO_ORDER_ID", p_OBO_ORDER_ID)
        Else
            pOBO_ORDER_IDParameter = New ObjectParameter("P_OBO_ORDER_ID", GetType(Decimal))
        End If

        Dim pOWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Decimal))
        End If

        Dim pDEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Decimal))
        End If

        Dim pSTRATEGY_IDParameter As ObjectParameter
        If p_STRATEGY_ID.HasValue Then
            pSTRATEGY_IDParameter = New ObjectParameter("P_STRATEGY_ID", p_STRATEGY_ID)
        Else
            pSTRATEGY_IDParameter = New ObjectParameter("P_STRATEGY_ID", GetType(Decimal))
        End If

        Dim pUNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            pUNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            pUNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_BOOKING_SP_PROCESS_BOOKING", pOBO_ORDER_IDParameter, pOWNER_IDParameter, pDEPOT_IDParameter, pSTRATEGY_IDParameter, pUNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Uses P_PROCESS_ID, not P_PROCESS_ORDER_ID, so the id given here reaches the database only
    ''' under that name.
    ''' </summary>
    Public Overridable Function PK_PICKING_SP_COMPLETE_PROCESS_PCK(p_PROCESS_ID As Nullable(Of Decimal), p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_UNAME As String, p_MSG As ObjectParameter) As Integer
        Dim pPROCESS_IDParameter As ObjectParameter
        If p_PROCESS_ID.HasValue Then
            pPROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID)
        Else
            pPROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", GetType(Decimal))
        End If

        Dim pOWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Decimal))
        End If

        Dim pDEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Decimal))
        End If

        Dim pUNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            pUNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            pUNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_PICKING_SP_COMPLETE_PROCESS_PCK", pPROCESS_IDParameter, pOWNER_IDParameter, pDEPOT_IDParameter, pUNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' The input set matches PK_PICKING_SP_COMPLETE_PROCESS_PCK minus the user name, with the same
    ''' P_PROCESS_ID spelling; whether the two are called together is up to the caller.
    ''' </summary>
    Public Overridable Function PK_PICKING_SP_COMPLETE_PROCESS_PCK_VLD(p_PROCESS_ID As Nullable(Of Decimal), p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_MSG As ObjectParameter) As Integer
        Dim pPROCESS_IDParameter As ObjectParameter
        If p_PROCESS_ID.HasValue Then
            pPROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID)
        Else
            pPROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", GetType(Decimal))
        End If

        Dim pOWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            pOWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Decimal))
        End If

        Dim pDEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            pDEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Decimal))
        End If

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_PICKING_SP_COMPLETE_PROCESS_PCK_VLD", pPROCESS_IDParameter, pOWNER_IDParameter, pDEPOT_IDParameter, p_MSG)
    End Function

    ''' <summary>
    ''' One of three PK_BOOKING_SP_PRO_BOOKING_* calls that take no owner or depot id; the process
    ''' id and user name are its only inputs.
    ''' </summary>
    Public Overridable Function PK_BOOKING_SP_PRO_BOOKING_COMPLETE(p_PROCESS_ID As Nullable(Of Decimal), p_UNAME As String, p_MSG As ObjectParameter) As Integer
        Dim pPROCESS_IDParameter As ObjectParameter
        If p_PROCESS_ID.HasValue Then
            pPROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID)
        Else
            pPROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", GetType(Decimal))
        End If

        Dim pUNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            pUNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            pUNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_BOOKING_SP_PRO_BOOKING_COMPLETE", pPROCESS_IDParameter, pUNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Adds P_LPNITEM_ID and a quantity to the process id and user name. P_QTY is forwarded as
    ''' given: zero, negative or fractional Decimal values are not rejected here.
    ''' </summary>
    Public Overridable Function PK_BOOKING_SP_PRO_BOOKING_CREATE(p_PROCESS_ID As Nullable(Of Decimal), p_LPNITEM_ID As Nullable(Of Decimal), p_QTY As Nullable(Of Decimal), p_UNAME As String, p_MSG As ObjectParameter) As Integer
        Dim pPROCESS_IDParameter As ObjectParameter
        If p_PROCESS_ID.HasValue Then
            pPROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID)
        Else
            pPROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", GetType(Decimal))
        End If

        Dim pLPNITEM_IDParameter As ObjectParameter
        If p_LPNITEM_ID.HasValue Then
            pLPNITEM_IDParameter = New ObjectParameter("P_LPNITEM_ID", p_LPNITEM_ID)
        Else
            pLPNITEM_IDParameter = New ObjectParameter("P_LPNITEM_ID", GetType(Decimal))
        End If

        Dim pQTYParameter As ObjectParameter
        ' Example: p_QTY = 2.5 sends P_QTY as 2.5D, while p_QTY = Nothing sends a Decimal-typed
        ' null, not zero.
        If p_QTY.HasValue Then
            pQTYParameter = New ObjectParameter("P_QTY", p_QTY)
        Else
            pQTYParameter = New ObjectParameter("P_QTY", GetType(Decimal))
        End If

        Dim pUNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            pUNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            pUNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_BOOKING_SP_PRO_BOOKING_CREATE", pPROCESS_IDParameter, pLPNITEM_IDParameter, pQTYParameter, pUNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Same as the create call without P_QTY, so it takes only the process id, P_LPNITEM_ID and
    ''' user name.
    ''' </summary>
    Public Overridable Function PK_BOOKING_SP_PRO_BOOKING_DELETE(p_PROCESS_ID As Nullable(Of Decimal), p_LPNITEM_ID As Nullable(Of Decimal), p_UNAME As String, p_MSG As ObjectParameter) As Integer
        Dim pPROCESS_IDParameter As ObjectParameter
        If p_PROCESS_ID.HasValue Then
            pPROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID)
        Else
            pPROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", GetType(Decimal))
        End If

        Dim pLPNITEM_IDParameter As ObjectParameter
        If p_LPNITEM_ID.HasValue Then
            pLPNITEM_IDParameter = New ObjectParameter("P_LPNITEM_ID", p_LPNITEM_ID)
        Else
            pLPNITEM_IDParameter = New ObjectParameter("P_LPNITEM_ID", GetType(Decimal))
        End If

        Dim pUNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            pUNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            pUNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' As in every method here, the integer returned is the one ExecuteFunction reports, and
        ' any message is read from the caller's p_MSG afterwards.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_BOOKING_SP_PRO_BOOKING_DELETE", pPROCESS_IDParameter, pLPNITEM_IDParameter, pUNAMEParameter, p_MSG)
    End Function

End Class
