' Exposes a set of database stored procedures on the outbound context as typed .NET methods. They
' cover bulk task maintenance, picking creation and closing, label generation, order release and
' order grouping. Each method first turns every plain argument into a named ObjectParameter, using
' a typed empty parameter when the argument is Nothing so the database receives NULL. It then
' casts the context to IObjectContextAdapter and calls ObjectContext.ExecuteFunction with the
' procedure name. Messages, label data and an LPN code come back through ObjectParameter arguments
' that the caller creates beforehand and reads after the call returns.
Imports System.Data.Entity
Imports System.Data.Objects

Partial Public Class ContextOutbound
    Inherits DbContext

    ''' <summary>
    ''' Wraps the PK_MAINTENANCE_SP_TASKS_ENABLE_ALL procedure. The task identifiers travel as one
    ''' string, so any splitting of several identifiers is done by the procedure, not here. p_MSG is
    ''' handed over untouched: the caller must create it with the name the function import declares
    ''' and read its Value after the call. The Integer result is what ExecuteFunction reports for a
    ''' function import with no result set, the affected-row count, not a success flag.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_ENABLE_ALL(p_TASKS_ID As String, p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_TASKS_IDParameter As ObjectParameter
        ' A null string cannot carry its own type, so the Else branch builds the parameter from
        ' GetType(String) alone. Its Value stays Nothing, and the procedure receives NULL instead
        ' of the call failing for an untyped parameter.
        If p_TASKS_ID IsNot Nothing Then
            p_TASKS_IDParameter = New ObjectParameter("P_TASKS_ID", p_TASKS_ID)
        Else
            p_TASKS_IDParameter = New ObjectParameter("P_TASKS_ID", GetType(String))
        End If

        Dim p_USERNAMEParameter As ObjectParameter
        If p_USERNAME IsNot Nothing Then
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", p_USERNAME)
        Else
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", GetType(String))
        End If

        ' DbContext has no ExecuteFunction of its own, so the context is cast to
        ' IObjectContextAdapter to reach the underlying ObjectContext. The name string must match
        ' the function import in the model exactly, and a misspelling only shows up at run time.
        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKS_ENABLE_ALL", p_TASKS_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Same shape as the enable method, with a decimal P_VALUE added between the task identifiers
    ''' and the user name, and p_MSG again left for the caller to create and read.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKSPRIORITY_CHANGE_ALL(p_TASKS_ID As String, p_VALUE As Nullable(Of Decimal), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_TASKS_IDParameter As ObjectParameter
        If p_TASKS_ID IsNot Nothing Then
            p_TASKS_IDParameter = New ObjectParameter("P_TASKS_ID", p_TASKS_ID)
        Else
            p_TASKS_IDParameter = New ObjectParameter("P_TASKS_ID", GetType(String))
        End If

        Dim p_VALUEParameter As ObjectParameter
        ' HasValue separates a real number from Nothing. With p_VALUE = 5 the parameter carries
        ' 5D. With Nothing it is typed as Decimal and sent as NULL. Using another type in GetType
        ' would make the parameter disagree with the type the model declares.
        If p_VALUE.HasValue Then
            p_VALUEParameter = New ObjectParameter("P_VALUE", p_VALUE)
        Else
            p_VALUEParameter = New ObjectParameter("P_VALUE", GetType(Decimal))
        End If

        Dim p_USERNAMEParameter As ObjectParameter
        If p_USERNAME IsNot Nothing Then
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", p_USERNAME)
        Else
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", GetType(String))
        End If

        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKSPRIORITY_CHANGE_ALL", p_TASKS_IDParameter, p_VALUEParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' The parameter names here differ from the two methods above: P_TASK_IDS rather than
    ''' P_TASKS_ID, and an integer P_USERTASK_IS. Each ObjectParameter name has to equal the
    ''' function import's parameter name, so these spellings cannot be aligned with the others
    ''' without changing the model as well.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_USERTASK_CHANGE_ALL(p_TASK_IDS As String, p_USERTASK_IS As Nullable(Of Integer), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_TASK_IDSParameter As ObjectParameter
        If p_TASK_IDS IsNot Nothing Then
            p_TASK_IDSParameter = New ObjectParameter("P_TASK_IDS", p_TASK_IDS)
        Else
            p_TASK_IDSParameter = New ObjectParameter("P_TASK_IDS", GetType(String))
        End If

        Dim p_USERTASK_ISParameter As ObjectParameter
        If p_USERTASK_IS.HasValue Then
            p_USERTASK_ISParameter = New ObjectParameter("P_USERTASK_IS", p_USERTASK_IS)
        Else
            p_USERTASK_ISParameter = New ObjectParameter("P_USERTASK_IS", GetType(Integer))
        End If

        Dim p_USERNAMEParameter As ObjectParameter
        If p_USERNAME IsNot Nothing Then
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", p_USERNAME)
        Else
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", GetType(String))
        End If

        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_USERTASK_CHANGE_ALL", p_TASK_IDSParameter, p_USERTASK_ISParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' PK_OUTBOUND_SP_PROCESS_OUTORDERLINE_ITEM takes the LPN code as a String, but this method
    ''' takes p_LPN_CODE as an ObjectParameter and passes it through unchanged. That lets the
    ''' procedure return a value in it. The caller builds both p_LPN_CODE and p_MSG and reads both
    ''' after the call.
    ''' </summary>
    Public Overridable Function PK_PICKING_SP_CREATE_PICKING_UFN2(p_OBO_ID As Nullable(Of Integer), p_ITEM_CODE As String, p_LPN_CODE As ObjectParameter, p_QTY As Nullable(Of Decimal), p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_USER As String, p_MSG As ObjectParameter) As Integer
        Dim p_OBO_IDParameter As ObjectParameter
        If p_OBO_ID.HasValue Then
            p_OBO_IDParameter = New ObjectParameter("P_OBO_ID", p_OBO_ID)
        Else
            p_OBO_IDParameter = New ObjectParameter("P_OBO_ID", GetType(Integer))
        End If

        Dim p_ITEM_CODEParameter As ObjectParameter
        If p_ITEM_CODE IsNot Nothing Then
            p_ITEM_CODEParameter = New ObjectParameter("P_ITEM_CODE", p_ITEM_CODE)
        Else
            p_ITEM_CODEParameter = New ObjectParameter("P_ITEM_CODE", GetType(String))
        End If

        Dim p_QTYParameter As ObjectParameter
        If p_QTY.HasValue Then
            p_QTYParameter = New ObjectParameter("P_QTY", p_QTY)
        Else
            p_QTYParameter = New ObjectParameter("P_QTY", GetType(Decimal))
        End If

        ' Owner and depot are typed Decimal here, but the release and grouping methods further
        ' down type them as Integer. The GetType used in each null branch follows the method's own
        ' declaration, so values and parameters from the two families are not interchangeable.
        Dim p_OWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Decimal))
        End If

        Dim p_DEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Decimal))
        End If

        Dim p_USERParameter As ObjectParameter
        If p_USER IsNot Nothing Then
            p_USERParameter = New ObjectParameter("P_USER", p_USER)
        Else
            p_USERParameter = New ObjectParameter("P_USER", GetType(String))
        End If

        ' The two caller-owned ObjectParameters sit in their slots among the ones built above:
        ' p_LPN_CODE third and p_MSG last. Their names must already be P_LPN_CODE and P_MSG as the
        ' model expects, because nothing here renames them.
        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_PICKING_SP_CREATE_PICKING_UFN2", p_OBO_IDParameter, p_ITEM_CODEParameter, p_LPN_CODE, p_QTYParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_USERParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Closing counterpart to the create method. It takes the same order, owner, depot and user
    ''' values, leaves out item, LPN and quantity, and reports back only through p_MSG.
    ''' </summary>
    Public Overridable Function PK_PICKING_SP_CLOSE_PICKING_UFN2(p_OBO_ID As Nullable(Of Integer), p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_USER As String, p_MSG As ObjectParameter) As Integer
        Dim p_OBO_IDParameter As ObjectParameter
        If p_OBO_ID.HasValue Then
            p_OBO_IDParameter = New ObjectParameter("P_OBO_ID", p_OBO_ID)
        Else
            p_OBO_IDParameter = New ObjectParameter("P_OBO_ID", GetType(Integer))
        End If

        Dim p_OWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Decimal))
        End If

        Dim p_DEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Decimal))
        End If

        Dim p_USERParameter As ObjectParameter
        If p_USER IsNot Nothing Then
            p_USERParameter = New ObjectParameter("P_USER", p_USER)
        Else
            p_USERParameter = New ObjectParameter("P_USER", GetType(String))
        End If

        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_PICKING_SP_CLOSE_PICKING_UFN2", p_OBO_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_USERParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Here the output parameter is p_LABELS rather than a message, and no user name is sent. All
    ''' three inputs are Integer, including P_QTY, unlike the decimal quantity used when creating a
    ''' picking. For example, p_OBO_ID = 10, p_ITEM_ID = Nothing and p_QTY = 3 send 10, NULL and 3.
    ''' What a NULL item means is decided by the procedure.
    ''' </summary>
    Public Overridable Function PK_TSPL_SP_LABEL_OUTBOUNDORDER(p_OBO_ID As Nullable(Of Integer), p_ITEM_ID As Nullable(Of Integer), p_QTY As Nullable(Of Integer), p_LABELS As ObjectParameter) As Integer
        Dim p_OBO_IDParameter As ObjectParameter
        If p_OBO_ID.HasValue Then
            p_OBO_IDParameter = New ObjectParameter("P_OBO_ID", p_OBO_ID)
        Else
            p_OBO_IDParameter = New ObjectParameter("P_OBO_ID", GetType(Integer))
        End If

        Dim p_ITEM_IDParameter As ObjectParameter
        If p_ITEM_ID.HasValue Then
            p_ITEM_IDParameter = New ObjectParameter("P_ITEM_ID", p_ITEM_ID)
        Else
            p_ITEM_IDParameter = New ObjectParameter("P_ITEM_ID", GetType(Integer))
        End If

        Dim p_QTYParameter As ObjectParameter
        If p_QTY.HasValue Then
            p_QTYParameter = New ObjectParameter("P_QTY", p_QTY)
        Else
            p_QTYParameter = New ObjectParameter("P_QTY", GetType(Integer))
        End If

        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_TSPL_SP_LABEL_OUTBOUNDORDER", p_OBO_IDParameter, p_ITEM_IDParameter, p_QTYParameter, p_LABELS)
    End Function

    ''' <summary>
    ''' Line-level variant of the order label call. It takes a single P_OOL_ID and an integer
    ''' quantity instead of an order plus item, and fills the caller's p_LABELS the same way.
    ''' </summary>
    Public Overridable Function PK_TSPL_SP_LABEL_OUTBOUNDORDER_LINE(p_OOL_ID As Nullable(Of Integer), p_QTY As Nullable(Of Integer), p_LABELS As ObjectParameter) As Integer
        Dim p_OOL_IDParameter As ObjectParameter
        If p_OOL_ID.HasValue Then
            p_OOL_IDParameter = New ObjectParameter("P_OOL_ID", p_OOL_ID)
        Else
            p_OOL_IDParameter = New ObjectParameter("P_OOL_ID", GetType(Integer))
        End If

        Dim p_QTYParameter As ObjectParameter
        If p_QTY.HasValue Then
            p_QTYParameter = New ObjectParameter("P_QTY", p_QTY)
        Else
            p_QTYParameter = New ObjectParameter("P_QTY", GetType(Integer))
        End If

        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_TSPL_SP_LABEL_OUTBOUNDORDER_LINE", p_OOL_IDParameter, p_QTYParameter, p_LABELS)
    End Function

    ''' <summary>
    ''' Takes three optional integer identifiers, and any of them may be Nothing. Each missing one
    ''' is sent as an integer-typed NULL, so the procedure alone decides which of the supplied
    ''' identifiers to act on. The result lands in p_LABELS.
    ''' </summary>
    Public Overridable Function PK_TSPL_SP_LABEL_PACKINGLIST(p_PROCESS_ID As Nullable(Of Integer), p_TPK_ID As Nullable(Of Integer), p_TPL_ID As Nullable(Of Integer), p_LABELS As ObjectParameter) As Integer
        Dim p_PROCESS_IDParameter As ObjectParameter
        If p_PROCESS_ID.HasValue Then
            p_PROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID)
        Else
            p_PROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", GetType(Integer))
        End If

        Dim p_TPK_IDParameter As ObjectParameter
        If p_TPK_ID.HasValue Then
            p_TPK_IDParameter = New ObjectParameter("P_TPK_ID", p_TPK_ID)
        Else
            p_TPK_IDParameter = New ObjectParameter("P_TPK_ID", GetType(Integer))
        End If

        Dim p_TPL_IDParameter As ObjectParameter
        If p_TPL_ID.HasValue Then
            p_TPL_IDParameter = New ObjectParameter("P_TPL_ID", p_TPL_ID)
        Else
            p_TPL_IDParameter = New ObjectParameter("P_TPL_ID", GetType(Integer))
        End If

        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_TSPL_SP_LABEL_PACKINGLIST", p_PROCESS_IDParameter, p_TPK_IDParameter, p_TPL_IDParameter, p_LABELS)
    End Function

    ''' <summary>
    ''' Releases by owner, depot and order identifier, with owner and depot typed as Integer. The
    ''' parameter list is identical to PK_OUTBOUND_SP_RELEASE_ORDER_BOOKING, so a caller can switch
    ''' between the two without changing its arguments. The model must still declare both function
    ''' imports.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_RELEASE_ORDER(p_OWNER_ID As Nullable(Of Integer), p_DEPOT_ID As Nullable(Of Integer), p_OBO_ID As Nullable(Of Integer), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Integer))
        End If

        Dim p_DEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Integer))
        End If

        Dim p_OBO_IDParameter As ObjectParameter
        If p_OBO_ID.HasValue Then
            p_OBO_IDParameter = New ObjectParameter("P_OBO_ID", p_OBO_ID)
        Else
            p_OBO_IDParameter = New ObjectParameter("P_OBO_ID", GetType(Integer))
        End If

        Dim p_USERNAMEParameter As ObjectParameter
        If p_USERNAME IsNot Nothing Then
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", p_USERNAME)
        Else
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", GetType(String))
        End If

        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_RELEASE_ORDER", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_OBO_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' This is the only method here whose user parameter is named P_UNAME rather than P_USERNAME or
    ''' P_USER. The strings p_LPN_CODE, p_CODE and p_UNAME are wrapped in ObjectParameters created
    ''' locally and never handed back. Any value the procedure produces therefore reaches the caller
    ''' only through p_MSG.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_PROCESS_OUTORDERLINE_ITEM(p_OWNER_ID As Nullable(Of Integer), p_DEPOT_ID As Nullable(Of Integer), p_OUTBOUND_TASK_ID As Nullable(Of Integer), p_LPN_CODE As String, p_CODE As String, p_UNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Integer))
        End If

        Dim p_DEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Integer))
        End If

        Dim p_OUTBOUND_TASK_IDParameter As ObjectParameter
        If p_OUTBOUND_TASK_ID.HasValue Then
            p_OUTBOUND_TASK_IDParameter = New ObjectParameter("P_OUTBOUND_TASK_ID", p_OUTBOUND_TASK_ID)
        Else
            p_OUTBOUND_TASK_IDParameter = New ObjectParameter("P_OUTBOUND_TASK_ID", GetType(Integer))
        End If

        Dim p_LPN_CODEParameter As ObjectParameter
        If p_LPN_CODE IsNot Nothing Then
            p_LPN_CODEParameter = New ObjectParameter("P_LPN_CODE", p_LPN_CODE)
        Else
            p_LPN_CODEParameter = New ObjectParameter("P_LPN_CODE", GetType(String))
        End If

        Dim p_CODEParameter As ObjectParameter
        If p_CODE IsNot Nothing Then
            p_CODEParameter = New ObjectParameter("P_CODE", p_CODE)
        Else
            p_CODEParameter = New ObjectParameter("P_CODE", GetType(String))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_PROCESS_OUTORDERLINE_ITEM", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_OUTBOUND_TASK_IDParameter, p_LPN_CODEParameter, p_CODEParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Builds exactly the same four parameters as PK_OUTBOUND_SP_RELEASE_ORDER; the only difference
    ''' is the procedure name passed to ExecuteFunction. A change to the parameters of one method
    ''' leaves the other as it was.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_RELEASE_ORDER_BOOKING(p_OWNER_ID As Nullable(Of Integer), p_DEPOT_ID As Nullable(Of Integer), p_OBO_ID As Nullable(Of Integer), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Integer))
        End If

        Dim p_DEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Integer))
        End If

        Dim p_OBO_IDParameter As ObjectParameter
        If p_OBO_ID.HasValue Then
            p_OBO_IDParameter = New ObjectParameter("P_OBO_ID", p_OBO_ID)
        Else
            p_OBO_IDParameter = New ObjectParameter("P_OBO_ID", GetType(Integer))
        End If

        Dim p_USERNAMEParameter As ObjectParameter
        If p_USERNAME IsNot Nothing Then
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", p_USERNAME)
        Else
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", GetType(String))
        End If

        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_RELEASE_ORDER_BOOKING", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_OBO_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Takes the widest parameter set in this file: owner, depot, two type identifiers, a stage
    ''' given both as a type string and as an integer identifier, and the user. Any of them may be
    ''' Nothing and is then sent as a NULL typed to match its declaration.
    ''' </summary>
    Public Overridable Function PK_PICKING_SP_GROUP_PROCESS_ORDERS(p_OWNER_ID As Nullable(Of Integer), p_DEPOT_ID As Nullable(Of Integer), p_PROCESS_ORDER_TYPE_ID As Nullable(Of Integer), p_ORDERTYPE_ID As Nullable(Of Integer), p_PROCESS_STAGE_TYPE As String, p_PROCESS_STAGE_ID As Nullable(Of Integer), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter
        If p_OWNER_ID.HasValue Then
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(Integer))
        End If

        Dim p_DEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Integer))
        End If

        Dim p_PROCESS_ORDER_TYPE_IDParameter As ObjectParameter
        If p_PROCESS_ORDER_TYPE_ID.HasValue Then
            p_PROCESS_ORDER_TYPE_IDParameter = New ObjectParameter("P_PROCESS_ORDER_TYPE_ID", p_PROCESS_ORDER_TYPE_ID)
        Else
            p_PROCESS_ORDER_TYPE_IDParameter = New ObjectParameter("P_PROCESS_ORDER_TYPE_ID", GetType(Integer))
        End If

        Dim p_ORDERTYPE_IDParameter As ObjectParameter
        If p_ORDERTYPE_ID.HasValue Then
            p_ORDERTYPE_IDParameter = New ObjectParameter("P_ORDERTYPE_ID", p_ORDERTYPE_ID)
        Else
            p_ORDERTYPE_IDParameter = New ObjectParameter("P_ORDERTYPE_ID", GetType(Integer))
        End If

        ' P_PROCESS_STAGE_TYPE is the one string among the filters, so its null test uses IsNot
        ' Nothing rather than HasValue. An empty string is not Nothing, so it is passed on as an
        ' empty value rather than as NULL.
        Dim p_PROCESS_STAGE_TYPEParameter As ObjectParameter
        If p_PROCESS_STAGE_TYPE IsNot Nothing Then
            p_PROCESS_STAGE_TYPEParameter = New ObjectParameter("P_PROCESS_STAGE_TYPE", p_PROCESS_STAGE_TYPE)
        Else
            p_PROCESS_STAGE_TYPEParameter = New ObjectParameter("P_PROCESS_STAGE_TYPE", GetType(String))
        End If

        Dim p_PROCESS_STAGE_IDParameter As ObjectParameter
        If p_PROCESS_STAGE_ID.HasValue Then
            p_PROCESS_STAGE_IDParameter = New ObjectParameter("P_PROCESS_STAGE_ID", p_PROCESS_STAGE_ID)
        Else
            p_PROCESS_STAGE_IDParameter = New ObjectParameter("P_PROCESS_STAGE_ID", GetType(Integer))
        End If

        Dim p_USERNAMEParameter As ObjectParameter
        If p_USERNAME IsNot Nothing Then
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", p_USERNAME)
        Else
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", GetType(String))
        End If

        ' Eight arguments reach ExecuteFunction: the seven built above plus the caller's p_MSG,
        ' which is again the only way a message comes back from the grouping procedure.
        Return DirectCast(Me, System.Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_PICKING_SP_GROUP_PROCESS_ORDERS", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_PROCESS_ORDER_TYPE_IDParameter, p_ORDERTYPE_IDParameter, p_PROCESS_STAGE_TYPEParameter, p_PROCESS_STAGE_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

End Class
