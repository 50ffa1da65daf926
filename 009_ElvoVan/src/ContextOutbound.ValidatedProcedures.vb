' Exposes database routines as typed methods on the Entity Framework context, one method per
' function import. Each method wraps its arguments in ObjectParameter objects and passes them to
' ObjectContext.ExecuteFunction under the import's name. An argument that is Nothing, or a
' Nullable with no value, becomes a typed parameter with no value, so the routine receives a
' database null. Values the routine sets come back only through ObjectParameter arguments that the
' caller builds, passes in untouched and reads after the call. Most actions come as a pair in
' which the _VLD variant takes exactly the same arguments minus the user name.
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Objects
Imports System.Data.Objects.SqlClient

Partial Public Class ContextOutbound
    Inherits DbContext

    ''' <summary>
    ''' Calls PK_WAYBILLS_SP_CREATE_WAYBILL with three plain input values and no output parameter.
    ''' The Integer from ExecuteFunction is therefore the only thing that comes back to the caller.
    ''' Both string arguments are tested only against Nothing, so an empty string is sent as a real
    ''' value rather than as a null.
    ''' </summary>
    Public Overridable Function PK_WAYBILLS_SP_CREATE_WAYBILL(ByVal p_WAYBILLID As Nullable(Of Decimal), ByVal p_PACKINGIDS As String, ByVal p_CHAR As String) As Integer
        Dim p_WAYBILLIDParameter As ObjectParameter
        If p_WAYBILLID.HasValue Then
            p_WAYBILLIDParameter = New ObjectParameter("P_WAYBILLID", p_WAYBILLID)
        Else
            ' The ObjectParameter(name, value) constructor cannot infer a type from a null value,
            ' so the (name, Type) overload is used here instead. For example, p_WAYBILLID =
            ' Nothing yields a Decimal-typed parameter whose Value is Nothing, and the routine
            ' receives that as null.
            p_WAYBILLIDParameter = New ObjectParameter("P_WAYBILLID", GetType(Decimal))
        End If

        Dim p_PACKINGIDSParameter As ObjectParameter
        If p_PACKINGIDS IsNot Nothing Then
            p_PACKINGIDSParameter = New ObjectParameter("P_PACKINGIDS", p_PACKINGIDS)
        Else
            p_PACKINGIDSParameter = New ObjectParameter("P_PACKINGIDS", GetType(String))
        End If

        Dim p_CHARParameter As ObjectParameter
        If p_CHAR IsNot Nothing Then
            p_CHARParameter = New ObjectParameter("P_CHAR", p_CHAR)
        Else
            p_CHARParameter = New ObjectParameter("P_CHAR", GetType(String))
        End If

        ' DbContext implements IObjectContextAdapter explicitly, so the cast is needed to reach
        ' ObjectContext. ExecuteFunction returns the affected-row count reported by the provider,
        ' not a value computed by the routine. The import name and every parameter name must match
        ' those declared in the model, or the call fails at run time.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_WAYBILLS_SP_CREATE_WAYBILL", p_WAYBILLIDParameter, p_PACKINGIDSParameter, p_CHARParameter)
    End Function

    ''' <summary>
    ''' Only p_OUTORDERS is wrapped here; the four remaining ObjectParameter arguments are forwarded
    ''' exactly as the caller supplied them. Each of them must already carry the name and type the
    ''' import declares. Once the call returns, the caller reads their Value properties to get what
    ''' the routine set.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_PROCESSED_ORDER(ByVal p_OUTORDERS As String, ByVal p_ENABLED As ObjectParameter, ByVal p_VALID As ObjectParameter, ByVal p_DISABLED As ObjectParameter, ByVal p_NOTVALID As ObjectParameter) As Integer
        Dim p_OUTORDERSParameter As ObjectParameter
        If p_OUTORDERS IsNot Nothing Then
            p_OUTORDERSParameter = New ObjectParameter("P_OUTORDERS", p_OUTORDERS)
        Else
            p_OUTORDERSParameter = New ObjectParameter("P_OUTORDERS", GetType(String))
        End If

        ' The caller keeps ownership of the four output parameters, so the method adds no wrapping
        ' or null handling for them. Passing Nothing for any of them reaches ExecuteFunction
        ' unchanged.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_PROCESSED_ORDER", p_OUTORDERSParameter, p_ENABLED, p_VALID, p_DISABLED, p_NOTVALID)
    End Function

    ''' <summary>
    ''' Validation counterpart of PK_OUTBOUND_SP_PROCESS_PKTASK_INC. It takes the same four
    ''' identifiers but no user name, and p_MSG is its only output parameter.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_PROCESS_PKTASK_INC_VLD(ByVal p_PROCESS_ORDER_ID As Nullable(Of Decimal), ByVal p_PICKING_TASK_ID As Nullable(Of Decimal), ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_MSG As ObjectParameter) As Integer
        Dim p_PROCESS_ORDER_IDParameter As ObjectParameter
        If p_PROCESS_ORDER_ID.HasValue Then
            p_PROCESS_ORDER_IDParameter = New ObjectParameter("P_PROCESS_ORDER_ID", p_PROCESS_ORDER_ID)
        Else
            ' Each identifier is checked on its own, so any mix of present and absent values is
            ' sent as given. For example, a picking task id of 5 with the other three left empty
            ' reaches the routine as 5 plus three nulls.
            p_PROCESS_ORDER_IDParameter = New ObjectParameter("P_PROCESS_ORDER_ID", GetType(Decimal))
        End If

        Dim p_PICKING_TASK_IDParameter As ObjectParameter
        If p_PICKING_TASK_ID.HasValue Then
            p_PICKING_TASK_IDParameter = New ObjectParameter("P_PICKING_TASK_ID", p_PICKING_TASK_ID)
        Else
            p_PICKING_TASK_IDParameter = New ObjectParameter("P_PICKING_TASK_ID", GetType(Decimal))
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

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_PROCESS_PKTASK_INC_VLD", p_PROCESS_ORDER_IDParameter, p_PICKING_TASK_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Takes the same four identifiers as the _VLD variant plus P_UNAME, with p_MSG still last.
    ''' Only p_MSG is an output, and the caller reads its Value after the call returns.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_PROCESS_PKTASK_INC(ByVal p_PROCESS_ORDER_ID As Nullable(Of Decimal), ByVal p_PICKING_TASK_ID As Nullable(Of Decimal), ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_UNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_PROCESS_ORDER_IDParameter As ObjectParameter
        If p_PROCESS_ORDER_ID.HasValue Then
            p_PROCESS_ORDER_IDParameter = New ObjectParameter("P_PROCESS_ORDER_ID", p_PROCESS_ORDER_ID)
        Else
            p_PROCESS_ORDER_IDParameter = New ObjectParameter("P_PROCESS_ORDER_ID", GetType(Decimal))
        End If

        Dim p_PICKING_TASK_IDParameter As ObjectParameter
        If p_PICKING_TASK_ID.HasValue Then
            p_PICKING_TASK_IDParameter = New ObjectParameter("P_PICKING_TASK_ID", p_PICKING_TASK_ID)
        Else
            p_PICKING_TASK_IDParameter = New ObjectParameter("P_PICKING_TASK_ID", GetType(Decimal))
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

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            ' A user name of Nothing becomes a String-typed parameter with no value. An empty
            ' string is not Nothing, so it is sent as-is.
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_PROCESS_PKTASK_INC", p_PROCESS_ORDER_IDParameter, p_PICKING_TASK_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' The five task actions (cancel, complete, enable, pause, resume) share one shape. Each takes
    ''' a task id, a user name and the caller's p_MSG output parameter, and each _VLD partner drops
    ''' only the user name.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_CANCEL(ByVal p_TASK_ID As Nullable(Of Decimal), ByVal p_UNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TASK_IDParameter As ObjectParameter
        If p_TASK_ID.HasValue Then
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", p_TASK_ID)
        Else
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", GetType(Decimal))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' The three parameters go to ExecuteFunction in the same order as the method's own
        ' arguments. p_MSG is forwarded without any check.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKS_CANCEL", p_TASK_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Same task id handling as the cancel method above, but no user name is passed. p_MSG is the
    ''' only way a result comes back to the caller.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_CANCEL_VLD(ByVal p_TASK_ID As Nullable(Of Decimal), ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TASK_IDParameter As ObjectParameter
        If p_TASK_ID.HasValue Then
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", p_TASK_ID)
        Else
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", GetType(Decimal))
        End If

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKS_CANCEL_VLD", p_TASK_IDParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Complete action for a task. It builds P_TASK_ID and P_UNAME exactly as the cancel method
    ''' does and differs only in the import name it calls.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_COMPLETE(ByVal p_TASK_ID As Nullable(Of Decimal), ByVal p_UNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TASK_IDParameter As ObjectParameter
        If p_TASK_ID.HasValue Then
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", p_TASK_ID)
        Else
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", GetType(Decimal))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKS_COMPLETE", p_TASK_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Validation partner of the complete action. It sends only P_TASK_ID and the caller's p_MSG.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_COMPLETE_VLD(ByVal p_TASK_ID As Nullable(Of Decimal), ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TASK_IDParameter As ObjectParameter
        If p_TASK_ID.HasValue Then
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", p_TASK_ID)
        Else
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", GetType(Decimal))
        End If

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKS_COMPLETE_VLD", p_TASK_IDParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Enable action for a task. A Nothing task id still produces a Decimal-typed null parameter
    ''' rather than skipping the call.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_ENABLE(ByVal p_TASK_ID As Nullable(Of Decimal), ByVal p_UNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TASK_IDParameter As ObjectParameter
        If p_TASK_ID.HasValue Then
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", p_TASK_ID)
        Else
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", GetType(Decimal))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKS_ENABLE", p_TASK_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Validation partner of the enable action. It sends the same task id and leaves out the user
    ''' name.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_ENABLE_VLD(ByVal p_TASK_ID As Nullable(Of Decimal), ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TASK_IDParameter As ObjectParameter
        If p_TASK_ID.HasValue Then
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", p_TASK_ID)
        Else
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", GetType(Decimal))
        End If

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKS_ENABLE_VLD", p_TASK_IDParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Pause action for a task. It follows the same id, user name and p_MSG layout as the other
    ''' task actions.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_PAUSE(ByVal p_TASK_ID As Nullable(Of Decimal), ByVal p_UNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TASK_IDParameter As ObjectParameter
        If p_TASK_ID.HasValue Then
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", p_TASK_ID)
        Else
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", GetType(Decimal))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKS_PAUSE", p_TASK_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Validation partner of the pause action. It sends two parameters in total: the task id and
    ''' p_MSG.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_PAUSE_VLD(ByVal p_TASK_ID As Nullable(Of Decimal), ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TASK_IDParameter As ObjectParameter
        If p_TASK_ID.HasValue Then
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", p_TASK_ID)
        Else
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", GetType(Decimal))
        End If

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKS_PAUSE_VLD", p_TASK_IDParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Resume action for a task. It is built exactly like the pause action except for the import
    ''' name.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_RESUME(ByVal p_TASK_ID As Nullable(Of Decimal), ByVal p_UNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TASK_IDParameter As ObjectParameter
        If p_TASK_ID.HasValue Then
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", p_TASK_ID)
        Else
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", GetType(Decimal))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKS_RESUME", p_TASK_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Validation partner of the resume action, and the last of the five task-action pairs.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_RESUME_VLD(ByVal p_TASK_ID As Nullable(Of Decimal), ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TASK_IDParameter As ObjectParameter
        If p_TASK_ID.HasValue Then
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", p_TASK_ID)
        Else
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", GetType(Decimal))
        End If

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKS_RESUME_VLD", p_TASK_IDParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Closes a packing slip. p_CLOSE_ORDER is a string sent as a value whenever it is not Nothing,
    ''' and the routine decides what it means. Parameter order is slip id, close-order value, user
    ''' name, then p_MSG.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_CLOSE_PACKINGSLIP(ByVal p_PSL_ID As Nullable(Of Decimal), ByVal p_CLOSE_ORDER As String, ByVal p_UNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_PSL_IDParameter As ObjectParameter
        If p_PSL_ID.HasValue Then
            p_PSL_IDParameter = New ObjectParameter("P_PSL_ID", p_PSL_ID)
        Else
            p_PSL_IDParameter = New ObjectParameter("P_PSL_ID", GetType(Decimal))
        End If

        Dim p_CLOSE_ORDERParameter As ObjectParameter
        If p_CLOSE_ORDER IsNot Nothing Then
            p_CLOSE_ORDERParameter = New ObjectParameter("P_CLOSE_ORDER", p_CLOSE_ORDER)
        Else
            ' A Nothing close-order value is sent as a String-typed null, not as an empty string.
            p_CLOSE_ORDERParameter = New ObjectParameter("P_CLOSE_ORDER", GetType(String))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_CLOSE_PACKINGSLIP", p_PSL_IDParameter, p_CLOSE_ORDERParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Validation partner of the slip close. It keeps P_CLOSE_ORDER along with the slip id and
    ''' leaves out only the user name, so both calls can be given the same close-order value.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_CLOSE_PACKINGSLIP_VLD(ByVal p_PSL_ID As Nullable(Of Decimal), ByVal p_CLOSE_ORDER As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_PSL_IDParameter As ObjectParameter
        If p_PSL_ID.HasValue Then
            p_PSL_IDParameter = New ObjectParameter("P_PSL_ID", p_PSL_ID)
        Else
            p_PSL_IDParameter = New ObjectParameter("P_PSL_ID", GetType(Decimal))
        End If

        Dim p_CLOSE_ORDERParameter As ObjectParameter
        If p_CLOSE_ORDER IsNot Nothing Then
            p_CLOSE_ORDERParameter = New ObjectParameter("P_CLOSE_ORDER", p_CLOSE_ORDER)
        Else
            p_CLOSE_ORDERParameter = New ObjectParameter("P_CLOSE_ORDER", GetType(String))
        End If

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_CLOSE_PACKINGSLIP_VLD", p_PSL_IDParameter, p_CLOSE_ORDERParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Booking creation uses the key name P_PROCESS_ID. PK_OUTBOUND_SP_PROCESS_ORDERS_VLD and the
    ''' picking-task methods use P_PROCESS_ORDER_ID instead. Each name has to match its own import,
    ''' so these names must not be aligned with one another.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_PROCESS_CREATE_BOOKING(ByVal p_PROCESS_ID As Nullable(Of Decimal), ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_UNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_PROCESS_IDParameter As ObjectParameter
        If p_PROCESS_ID.HasValue Then
            p_PROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID)
        Else
            p_PROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", GetType(Decimal))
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

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' Parameter order is process id, owner id, depot id, user name, then p_MSG, with p_MSG as
        ' the only output.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_PROCESS_CREATE_BOOKING", p_PROCESS_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Validation partner of booking creation. It takes the same three identifiers and no user
    ''' name.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_PROCESS_CREATE_BOOKING_VLD(ByVal p_PROCESS_ID As Nullable(Of Decimal), ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_MSG As ObjectParameter) As Integer
        Dim p_PROCESS_IDParameter As ObjectParameter
        If p_PROCESS_ID.HasValue Then
            p_PROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID)
        Else
            p_PROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", GetType(Decimal))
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

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_PROCESS_CREATE_BOOKING_VLD", p_PROCESS_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Booking deletion has the same argument shape as booking creation and differs only in the
    ''' import name.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_PROCESS_DELETE_BOOKING(ByVal p_PROCESS_ID As Nullable(Of Decimal), ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_UNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_PROCESS_IDParameter As ObjectParameter
        If p_PROCESS_ID.HasValue Then
            p_PROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID)
        Else
            p_PROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", GetType(Decimal))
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

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' All five parameters go to ExecuteFunction here. Only p_MSG is an output, and it carries
        ' anything the routine reports.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_PROCESS_DELETE_BOOKING", p_PROCESS_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Validation partner of booking deletion. Its three identifier checks are the same as in the
    ''' delete call, so both can be given identical values.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_PROCESS_DELETE_BOOKING_VLD(ByVal p_PROCESS_ID As Nullable(Of Decimal), ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_MSG As ObjectParameter) As Integer
        Dim p_PROCESS_IDParameter As ObjectParameter
        If p_PROCESS_ID.HasValue Then
            p_PROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID)
        Else
            p_PROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", GetType(Decimal))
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

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_PROCESS_DELETE_BOOKING_VLD", p_PROCESS_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Stands alone, with no user-name partner among these methods. It sends P_PROCESS_ORDER_ID,
    ''' P_OWNER_ID and P_DEPOT_ID, each as a Decimal-typed null when absent, plus p_MSG.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_PROCESS_ORDERS_VLD(ByVal p_PROCESS_ORDER_ID As Nullable(Of Decimal), ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_MSG As ObjectParameter) As Integer
        Dim p_PROCESS_ORDER_IDParameter As ObjectParameter
        If p_PROCESS_ORDER_ID.HasValue Then
            p_PROCESS_ORDER_IDParameter = New ObjectParameter("P_PROCESS_ORDER_ID", p_PROCESS_ORDER_ID)
        Else
            p_PROCESS_ORDER_IDParameter = New ObjectParameter("P_PROCESS_ORDER_ID", GetType(Decimal))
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

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_PROCESS_ORDERS_VLD", p_PROCESS_ORDER_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Deletes a picking line by P_TPL_ID. The user is sent under the name P_USER rather than
    ''' P_UNAME, and that name must match this import's declared parameter.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_DELETE_PICKING_LINE(ByVal p_TPL_ID As Nullable(Of Decimal), ByVal p_USER As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TPL_IDParameter As ObjectParameter
        If p_TPL_ID.HasValue Then
            p_TPL_IDParameter = New ObjectParameter("P_TPL_ID", p_TPL_ID)
        Else
            p_TPL_IDParameter = New ObjectParameter("P_TPL_ID", GetType(Decimal))
        End If

        Dim p_USERParameter As ObjectParameter
        If p_USER IsNot Nothing Then
            p_USERParameter = New ObjectParameter("P_USER", p_USER)
        Else
            ' A Nothing user becomes a String-typed null parameter, the same way P_UNAME is
            ' handled in the other methods.
            p_USERParameter = New ObjectParameter("P_USER", GetType(String))
        End If

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_DELETE_PICKING_LINE", p_TPL_IDParameter, p_USERParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Validation partner of the picking-line delete. It sends only P_TPL_ID and the caller's
    ''' p_MSG.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_DELETE_PICKING_LINE_VLD(ByVal p_TPL_ID As Nullable(Of Decimal), ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TPL_IDParameter As ObjectParameter
        If p_TPL_ID.HasValue Then
            p_TPL_IDParameter = New ObjectParameter("P_TPL_ID", p_TPL_ID)
        Else
            p_TPL_IDParameter = New ObjectParameter("P_TPL_ID", GetType(Decimal))
        End If

        ' Like every method here, it returns ExecuteFunction's row count. Anything the routine
        ' reports arrives in p_MSG.Value once this line returns.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_DELETE_PICKING_LINE_VLD", p_TPL_IDParameter, p_MSG)
    End Function

End Class
