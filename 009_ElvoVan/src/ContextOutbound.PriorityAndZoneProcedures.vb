' Each method here runs one database stored procedure through the Entity Framework function import
' registered under the same name on this context. Every method follows the same path: it wraps
' each input argument in a named ObjectParameter, hands them with the caller's output
' ObjectParameters to ObjectContext.ExecuteFunction, and returns the integer that call reports. A
' missing input (Nothing or a Nullable without a value) becomes a typed parameter with no value,
' so the procedure receives a database NULL of the right type. The methods share no state beyond
' the context itself, and no method calls another.
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Objects

Partial Public Class ContextOutbound
    Inherits DbContext

    ''' <summary>
    ''' Sends a task id, a value and a user name, and returns through p_MSG, which the caller must
    ''' create with the procedure's parameter name and type before calling. Because the method is
    ''' Overridable, a derived context can replace the database call. The return value is whatever
    ''' ExecuteFunction reports as affected rows, not a success flag; any outcome text arrives only
    ''' in p_MSG.Value after the call returns.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKSPRIORITY_CHANGE(ByVal p_TASK_ID As Nullable(Of Decimal), ByVal p_VALUE As Nullable(Of Decimal), ByVal p_UNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TASK_IDParameter As ObjectParameter
        ' A Nullable with a value is boxed as its underlying Decimal, so for p_TASK_ID = 42 the
        ' parameter carries 42D under the name P_TASK_ID.
        If p_TASK_ID.HasValue Then
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", p_TASK_ID)
        Else
            ' Giving only the type keeps EF able to build a typed parameter when there is no
            ' value; the procedure then sees NULL rather than zero.
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", GetType(Decimal))
        End If

        Dim p_VALUEParameter As ObjectParameter
        If p_VALUE.HasValue Then
            p_VALUEParameter = New ObjectParameter("P_VALUE", p_VALUE)
        Else
            p_VALUEParameter = New ObjectParameter("P_VALUE", GetType(Decimal))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        ' Only Nothing is mapped to a typed null; any other string, whatever its content, is
        ' passed through unchanged.
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' DbContext implements IObjectContextAdapter explicitly, so the cast is needed to reach
        ' ObjectContext. Parameters bind by name and position to the function import, so
        ' reordering this list or renaming a parameter breaks the call at run time, not at compile
        ' time.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKSPRIORITY_CHANGE", p_TASK_IDParameter, p_VALUEParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Takes the same P_TASK_ID and P_VALUE inputs as the method above but no user name, with only
    ''' p_MSG as output. Nothing in this class makes a caller run this procedure before the other
    ''' one; any ordering between them is up to the caller.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKSPRIORITY_CHANGE_VLD(ByVal p_TASK_ID As Nullable(Of Decimal), ByVal p_VALUE As Nullable(Of Decimal), ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TASK_IDParameter As ObjectParameter
        If p_TASK_ID.HasValue Then
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", p_TASK_ID)
        Else
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", GetType(Decimal))
        End If

        Dim p_VALUEParameter As ObjectParameter
        If p_VALUE.HasValue Then
            p_VALUEParameter = New ObjectParameter("P_VALUE", p_VALUE)
        Else
            p_VALUEParameter = New ObjectParameter("P_VALUE", GetType(Decimal))
        End If

        ' Three parameters in this order; the output p_MSG is passed as the caller's own object,
        ' so its Value is filled on that same instance.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKSPRIORITY_CHANGE_VLD", p_TASK_IDParameter, p_VALUEParameter, p_MSG)
    End Function
    ''' <summary>
    ''' Sends one P_ORDERS string plus a value and user name, and returns three outputs:
    ''' p_PROCESSED, p_SKIPPED and p_MSG. The orders string is passed as a single scalar; this
    ''' method neither splits nor checks it, so its format is whatever the procedure expects.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_OBO_PRIORITY_CHANGE(ByVal p_ORDERS As String, ByVal p_VALUE As Nullable(Of Decimal), ByVal p_UNAME As String, ByVal p_PROCESSED As ObjectParameter, ByVal p_SKIPPED As ObjectParameter, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_ORDERSParameter As ObjectParameter
        If p_ORDERS IsNot Nothing Then
            p_ORDERSParameter = New ObjectParameter("P_ORDERS", p_ORDERS)
        Else
            p_ORDERSParameter = New ObjectParameter("P_ORDERS", GetType(String))
        End If

        Dim p_VALUEParameter As ObjectParameter
        If p_VALUE.HasValue Then
            p_VALUEParameter = New ObjectParameter("P_VALUE", p_VALUE)
        Else
            p_VALUEParameter = New ObjectParameter("P_VALUE", GetType(Decimal))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' The outputs must be supplied in the order processed, skipped, message; swapping the
        ' caller's objects would put each result into the wrong variable without any error.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_OBO_PRIORITY_CHANGE", p_ORDERSParameter, p_VALUEParameter, p_UNAMEParameter, p_PROCESSED, p_SKIPPED, p_MSG)
    End Function

    ''' <summary>
    ''' Owner id is a String here, while some other procedures in this class take owner as Decimal;
    ''' the parameter type must match the function import, so the two cannot be swapped between
    ''' methods.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_UNFILLED_ORDERS(ByVal p_OWNER_ID As String, ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_ORDERS As String, ByVal p_UNAME As String, ByVal p_PROCESSED As ObjectParameter, ByVal p_SKIPPED As ObjectParameter, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter
        If p_OWNER_ID IsNot Nothing Then
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(String))
        End If

        Dim p_DEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Decimal))
        End If

        Dim p_ORDERSParameter As ObjectParameter
        If p_ORDERS IsNot Nothing Then
            p_ORDERSParameter = New ObjectParameter("P_ORDERS", p_ORDERS)
        Else
            p_ORDERSParameter = New ObjectParameter("P_ORDERS", GetType(String))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' This call has the same signature and parameter order as the enabled-orders method
        ' further down and differs only in the procedure name, so calling the wrong one still
        ' compiles and runs.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_UNFILLED_ORDERS", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_ORDERSParameter, p_UNAMEParameter, p_PROCESSED, p_SKIPPED, p_MSG)
    End Function

    ''' <summary>
    ''' Every id here is a Nullable Decimal, so a caller can leave any of owner, depot, P_TPL_ID or
    ''' P_TRL_ID unset and the procedure receives NULL for it. The user argument is sent as P_USER,
    ''' not P_UNAME as in most other methods, so the names cannot be unified without changing the
    ''' import.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_DELETE_PKZONE_LINE(ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_TPL_ID As Nullable(Of Decimal), ByVal p_TRL_ID As Nullable(Of Decimal), ByVal p_USER As String, ByVal p_MSG As ObjectParameter) As Integer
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

        Dim p_TPL_IDParameter As ObjectParameter
        If p_TPL_ID.HasValue Then
            p_TPL_IDParameter = New ObjectParameter("P_TPL_ID", p_TPL_ID)
        Else
            p_TPL_IDParameter = New ObjectParameter("P_TPL_ID", GetType(Decimal))
        End If

        Dim p_TRL_IDParameter As ObjectParameter
        If p_TRL_ID.HasValue Then
            p_TRL_IDParameter = New ObjectParameter("P_TRL_ID", p_TRL_ID)
        Else
            p_TRL_IDParameter = New ObjectParameter("P_TRL_ID", GetType(Decimal))
        End If

        Dim p_USERParameter As ObjectParameter
        If p_USER IsNot Nothing Then
            p_USERParameter = New ObjectParameter("P_USER", p_USER)
        Else
            p_USERParameter = New ObjectParameter("P_USER", GetType(String))
        End If

        ' Five inputs followed by p_MSG; ExecuteFunction's integer is returned as-is, and the
        ' caller reads p_MSG.Value for the procedure's message.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_DELETE_PKZONE_LINE", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_TPL_IDParameter, p_TRL_IDParameter, p_USERParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Mirrors the unfilled-orders wrapper exactly: a String owner id, a Nullable Decimal depot, an
    ''' orders string and a user name in, with processed, skipped and message out.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_ENABLED_ORDERS(ByVal p_OWNER_ID As String, ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_ORDERS As String, ByVal p_UNAME As String, ByVal p_PROCESSED As ObjectParameter, ByVal p_SKIPPED As ObjectParameter, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter
        If p_OWNER_ID IsNot Nothing Then
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(String))
        End If

        Dim p_DEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Decimal))
        End If

        Dim p_ORDERSParameter As ObjectParameter
        If p_ORDERS IsNot Nothing Then
            p_ORDERSParameter = New ObjectParameter("P_ORDERS", p_ORDERS)
        Else
            p_ORDERSParameter = New ObjectParameter("P_ORDERS", GetType(String))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' The same seven-parameter order as the unfilled-orders call; only the procedure name
        ' differs, so an edit made to one of the two wrappers usually has to be made to the other
        ' as well.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_ENABLED_ORDERS", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_ORDERSParameter, p_UNAMEParameter, p_PROCESSED, p_SKIPPED, p_MSG)
    End Function

    ''' <summary>
    ''' Like the P_ORDERS priority change above, but the list is sent under the name
    ''' P_PROCESS_ORDERS, so the two methods are not interchangeable even though their shapes match.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_PRO_PRIORITY_CHANGE(ByVal p_PROCESS_ORDERS As String, ByVal p_VALUE As Nullable(Of Decimal), ByVal p_UNAME As String, ByVal p_PROCESSED As ObjectParameter, ByVal p_SKIPPED As ObjectParameter, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_PROCESS_ORDERSParameter As ObjectParameter
        If p_PROCESS_ORDERS IsNot Nothing Then
            p_PROCESS_ORDERSParameter = New ObjectParameter("P_PROCESS_ORDERS", p_PROCESS_ORDERS)
        Else
            p_PROCESS_ORDERSParameter = New ObjectParameter("P_PROCESS_ORDERS", GetType(String))
        End If

        Dim p_VALUEParameter As ObjectParameter
        If p_VALUE.HasValue Then
            p_VALUEParameter = New ObjectParameter("P_VALUE", p_VALUE)
        Else
            p_VALUEParameter = New ObjectParameter("P_VALUE", GetType(Decimal))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' Returns the affected-row count from ExecuteFunction; the processed and skipped counts,
        ' if the procedure sets them, are only in the caller's output objects.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_PRO_PRIORITY_CHANGE", p_PROCESS_ORDERSParameter, p_VALUEParameter, p_UNAMEParameter, p_PROCESSED, p_SKIPPED, p_MSG)
    End Function

    ''' <summary>
    ''' Takes the process-orders string first, then owner and depot as Nullable Decimals (not the
    ''' String owner of the order-state methods), then the user name, with three outputs.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_PROCESS_ORDERS_PICKING_ZONE(ByVal p_PROCESS_ORDERS As String, ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_UNAME As String, ByVal p_PROCESSED As ObjectParameter, ByVal p_SKIPPED As ObjectParameter, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_PROCESS_ORDERSParameter As ObjectParameter
        If p_PROCESS_ORDERS IsNot Nothing Then
            p_PROCESS_ORDERSParameter = New ObjectParameter("P_PROCESS_ORDERS", p_PROCESS_ORDERS)
        Else
            p_PROCESS_ORDERSParameter = New ObjectParameter("P_PROCESS_ORDERS", GetType(String))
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

        ' For p_OWNER_ID = Nothing and p_DEPOT_ID = 3, the call sends P_OWNER_ID as a NULL Decimal
        ' and P_DEPOT_ID as 3D, and the caller's three output objects follow unchanged.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_PROCESS_ORDERS_PICKING_ZONE", p_PROCESS_ORDERSParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_UNAMEParameter, p_PROCESSED, p_SKIPPED, p_MSG)
    End Function

    ''' <summary>
    ''' The widest call here: eight inputs (orders string, owner, depot, platform, traffic-control
    ''' id, date, note, user) and four outputs, including p_ERROR in addition to processed, skipped
    ''' and message. Each output must be created by the caller with the procedure's exact parameter
    ''' name and type.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_CREATE_PACKING_SLIPS(ByVal p_OUT_ORDERS As String, ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_PLATFORM_ID As Nullable(Of Decimal), ByVal p_TRAFICCONTROL_ID As Nullable(Of Decimal), ByVal p_DATE As Nullable(Of Date), ByVal p_NOTE As String, ByVal p_USER As String, ByVal p_PROCESSED As ObjectParameter, ByVal p_SKIPPED As ObjectParameter, ByVal p_ERROR As ObjectParameter, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_OUT_ORDERSParameter As ObjectParameter
        If p_OUT_ORDERS IsNot Nothing Then
            p_OUT_ORDERSParameter = New ObjectParameter("P_OUT_ORDERS", p_OUT_ORDERS)
        Else
            p_OUT_ORDERSParameter = New ObjectParameter("P_OUT_ORDERS", GetType(String))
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

        Dim p_PLATFORM_IDParameter As ObjectParameter
        If p_PLATFORM_ID.HasValue Then
            p_PLATFORM_IDParameter = New ObjectParameter("P_PLATFORM_ID", p_PLATFORM_ID)
        Else
            p_PLATFORM_IDParameter = New ObjectParameter("P_PLATFORM_ID", GetType(Decimal))
        End If

        Dim p_TRAFICCONTROL_IDParameter As ObjectParameter
        If p_TRAFICCONTROL_ID.HasValue Then
            p_TRAFICCONTROL_IDParameter = New ObjectParameter("P_TRAFICCONTROL_ID", p_TRAFICCONTROL_ID)
        Else
            p_TRAFICCONTROL_IDParameter = New ObjectParameter("P_TRAFICCONTROL_ID", GetType(Decimal))
        End If

        Dim p_DATEParameter As ObjectParameter
        If p_DATE.HasValue Then
            p_DATEParameter = New ObjectParameter("P_DATE", p_DATE)
        Else
            ' A date without a value is sent as a typed NULL DateTime, not as DateTime.MinValue,
            ' so the procedure can tell a missing date from a real one.
            p_DATEParameter = New ObjectParameter("P_DATE", GetType(Date))
        End If

        Dim p_NOTEParameter As ObjectParameter
        If p_NOTE IsNot Nothing Then
            p_NOTEParameter = New ObjectParameter("P_NOTE", p_NOTE)
        Else
            p_NOTEParameter = New ObjectParameter("P_NOTE", GetType(String))
        End If

        Dim p_USERParameter As ObjectParameter
        If p_USER IsNot Nothing Then
            p_USERParameter = New ObjectParameter("P_USER", p_USER)
        Else
            p_USERParameter = New ObjectParameter("P_USER", GetType(String))
        End If

        ' Twelve positional parameters, with the four outputs last; P_TRAFICCONTROL_ID is spelled
        ' as the import declares it and must stay so for name binding to succeed.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_CREATE_PACKING_SLIPS", p_OUT_ORDERSParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_PLATFORM_IDParameter, p_TRAFICCONTROL_IDParameter, p_DATEParameter, p_NOTEParameter, p_USERParameter, p_PROCESSED, p_SKIPPED, p_ERROR, p_MSG)
    End Function

    ''' <summary>
    ''' Sends one packing-slip id together with owner, depot and user, and returns only p_MSG. All
    ''' three ids are Nullable Decimals, so a NULL id can reach the procedure if the caller does not
    ''' check for one first.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_DELETE_PACKING_SLIP(ByVal p_PACKING_SLIP_ID As Nullable(Of Decimal), ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_USER As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_PACKING_SLIP_IDParameter As ObjectParameter
        If p_PACKING_SLIP_ID.HasValue Then
            p_PACKING_SLIP_IDParameter = New ObjectParameter("P_PACKING_SLIP_ID", p_PACKING_SLIP_ID)
        Else
            p_PACKING_SLIP_IDParameter = New ObjectParameter("P_PACKING_SLIP_ID", GetType(Decimal))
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

        ' The integer returned is ExecuteFunction's affected-row count, so any deletion outcome
        ' has to be read from p_MSG rather than inferred from the number.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_DELETE_PACKING_SLIP", p_PACKING_SLIP_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_USERParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Takes seven inputs: a String owner id, a depot, three strings (P_PROCESS_ID, P_TASK_TYPES,
    ''' P_ENABLE_TASKS), a Nullable Decimal user id and a user name, and returns p_MSG. Both the
    ''' user id and the user name are sent, under separate parameter names.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_PRO_USERTASKS_CHANGE(ByVal p_OWNER_ID As String, ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_PROCESS_ID As String, ByVal p_TASK_TYPES As String, ByVal p_ENABLE_TASKS As String, ByVal p_USER_ID As Nullable(Of Decimal), ByVal p_UNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter
        If p_OWNER_ID IsNot Nothing Then
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(String))
        End If

        Dim p_DEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Decimal))
        End If

        Dim p_PROCESS_IDParameter As ObjectParameter
        If p_PROCESS_ID IsNot Nothing Then
            p_PROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID)
        Else
            p_PROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", GetType(String))
        End If

        Dim p_TASK_TYPESParameter As ObjectParameter
        If p_TASK_TYPES IsNot Nothing Then
            p_TASK_TYPESParameter = New ObjectParameter("P_TASK_TYPES", p_TASK_TYPES)
        Else
            p_TASK_TYPESParameter = New ObjectParameter("P_TASK_TYPES", GetType(String))
        End If

        Dim p_ENABLE_TASKSParameter As ObjectParameter
        If p_ENABLE_TASKS IsNot Nothing Then
            p_ENABLE_TASKSParameter = New ObjectParameter("P_ENABLE_TASKS", p_ENABLE_TASKS)
        Else
            p_ENABLE_TASKSParameter = New ObjectParameter("P_ENABLE_TASKS", GetType(String))
        End If

        Dim p_USER_IDParameter As ObjectParameter
        If p_USER_ID.HasValue Then
            p_USER_IDParameter = New ObjectParameter("P_USER_ID", p_USER_ID)
        Else
            p_USER_IDParameter = New ObjectParameter("P_USER_ID", GetType(Decimal))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' The order is owner, depot, process, task types, enable flag, user id, user name,
        ' message; P_USER_ID and P_UNAME are both strings or numbers the caller controls, and
        ' mixing them up would pass type binding only for the wrong pair.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_PRO_USERTASKS_CHANGE", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_PROCESS_IDParameter, p_TASK_TYPESParameter, p_ENABLE_TASKSParameter, p_USER_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Same shape and order as the process-level user-task change, except that the third input is
    ''' sent as P_TASK_ID typed String, unlike the Decimal P_TASK_ID of the priority-change methods
    ''' at the top.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_USER_TASK_CHANGE(ByVal p_OWNER_ID As String, ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_TASK_ID As String, ByVal p_TASK_TYPES As String, ByVal p_ENABLE_TASKS As String, ByVal p_USER_ID As Nullable(Of Decimal), ByVal p_UNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter
        If p_OWNER_ID IsNot Nothing Then
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", p_OWNER_ID)
        Else
            p_OWNER_IDParameter = New ObjectParameter("P_OWNER_ID", GetType(String))
        End If

        Dim p_DEPOT_IDParameter As ObjectParameter
        If p_DEPOT_ID.HasValue Then
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID)
        Else
            p_DEPOT_IDParameter = New ObjectParameter("P_DEPOT_ID", GetType(Decimal))
        End If

        Dim p_TASK_IDParameter As ObjectParameter
        If p_TASK_ID IsNot Nothing Then
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", p_TASK_ID)
        Else
            p_TASK_IDParameter = New ObjectParameter("P_TASK_ID", GetType(String))
        End If

        Dim p_TASK_TYPESParameter As ObjectParameter
        If p_TASK_TYPES IsNot Nothing Then
            p_TASK_TYPESParameter = New ObjectParameter("P_TASK_TYPES", p_TASK_TYPES)
        Else
            p_TASK_TYPESParameter = New ObjectParameter("P_TASK_TYPES", GetType(String))
        End If

        Dim p_ENABLE_TASKSParameter As ObjectParameter
        If p_ENABLE_TASKS IsNot Nothing Then
            p_ENABLE_TASKSParameter = New ObjectParameter("P_ENABLE_TASKS", p_ENABLE_TASKS)
        Else
            p_ENABLE_TASKSParameter = New ObjectParameter("P_ENABLE_TASKS", GetType(String))
        End If

        Dim p_USER_IDParameter As ObjectParameter
        If p_USER_ID.HasValue Then
            p_USER_IDParameter = New ObjectParameter("P_USER_ID", p_USER_ID)
        Else
            p_USER_IDParameter = New ObjectParameter("P_USER_ID", GetType(Decimal))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' Apart from the procedure name and the P_TASK_ID slot, this call matches the previous one
        ' parameter for parameter, so the two wrappers must be kept in step when the shared
        ' parameters change.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_USER_TASK_CHANGE", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_TASK_IDParameter, p_TASK_TYPESParameter, p_ENABLE_TASKSParameter, p_USER_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Parameter names here drop the inner underscore (P_PROCESSID, P_OWNERID, P_DEPOTID), unlike
    ''' most methods in this class. Binding fails if they are "corrected" to the underscored form
    ''' without the import changing too.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_PROCESS_PICKING_ZONE(ByVal p_PROCESSID As Nullable(Of Decimal), ByVal p_OWNERID As Nullable(Of Decimal), ByVal p_DEPOTID As Nullable(Of Decimal), ByVal p_USER As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_PROCESSIDParameter As ObjectParameter
        If p_PROCESSID.HasValue Then
            p_PROCESSIDParameter = New ObjectParameter("P_PROCESSID", p_PROCESSID)
        Else
            p_PROCESSIDParameter = New ObjectParameter("P_PROCESSID", GetType(Decimal))
        End If

        Dim p_OWNERIDParameter As ObjectParameter
        If p_OWNERID.HasValue Then
            p_OWNERIDParameter = New ObjectParameter("P_OWNERID", p_OWNERID)
        Else
            p_OWNERIDParameter = New ObjectParameter("P_OWNERID", GetType(Decimal))
        End If

        Dim p_DEPOTIDParameter As ObjectParameter
        If p_DEPOTID.HasValue Then
            p_DEPOTIDParameter = New ObjectParameter("P_DEPOTID", p_DEPOTID)
        Else
            p_DEPOTIDParameter = New ObjectParameter("P_DEPOTID", GetType(Decimal))
        End If

        Dim p_USERParameter As ObjectParameter
        If p_USER IsNot Nothing Then
            p_USERParameter = New ObjectParameter("P_USER", p_USER)
        Else
            p_USERParameter = New ObjectParameter("P_USER", GetType(String))
        End If

        ' Four inputs then p_MSG; the process, owner and depot ids all go through the same
        ' Nullable-to-typed-NULL mapping as the other Decimal ids.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_PROCESS_PICKING_ZONE", p_PROCESSIDParameter, p_OWNERIDParameter, p_DEPOTIDParameter, p_USERParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Takes owner, depot, process and picking-task ids as Nullable Decimals, the picking-line ids
    ''' as one string, and the user name, and returns p_MSG. The line-ids string is passed as a
    ''' single scalar with no splitting or checks here.
    ''' </summary>
    Public Overridable Function PK_PICKING_SP_SPLIT_PICKING_TASK(ByVal p_OWNERID As Nullable(Of Decimal), ByVal p_DEPOTID As Nullable(Of Decimal), ByVal p_PROCESSID As Nullable(Of Decimal), ByVal p_PICKINGTASKID As Nullable(Of Decimal), ByVal p_PICKINGLINESID As String, ByVal p_UNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_OWNERIDParameter As ObjectParameter
        If p_OWNERID.HasValue Then
            p_OWNERIDParameter = New ObjectParameter("P_OWNERID", p_OWNERID)
        Else
            p_OWNERIDParameter = New ObjectParameter("P_OWNERID", GetType(Decimal))
        End If

        Dim p_DEPOTIDParameter As ObjectParameter
        If p_DEPOTID.HasValue Then
            p_DEPOTIDParameter = New ObjectParameter("P_DEPOTID", p_DEPOTID)
        Else
            p_DEPOTIDParameter = New ObjectParameter("P_DEPOTID", GetType(Decimal))
        End If

        Dim p_PROCESSIDParameter As ObjectParameter
        If p_PROCESSID.HasValue Then
            p_PROCESSIDParameter = New ObjectParameter("P_PROCESSID", p_PROCESSID)
        Else
            p_PROCESSIDParameter = New ObjectParameter("P_PROCESSID", GetType(Decimal))
        End If

        Dim p_PICKINGTASKIDParameter As ObjectParameter
        If p_PICKINGTASKID.HasValue Then
            p_PICKINGTASKIDParameter = New ObjectParameter("P_PICKINGTASKID", p_PICKINGTASKID)
        Else
            p_PICKINGTASKIDParameter = New ObjectParameter("P_PICKINGTASKID", GetType(Decimal))
        End If

        Dim p_PICKINGLINESIDParameter As ObjectParameter
        If p_PICKINGLINESID IsNot Nothing Then
            p_PICKINGLINESIDParameter = New ObjectParameter("P_PICKINGLINESID", p_PICKINGLINESID)
        Else
            p_PICKINGLINESIDParameter = New ObjectParameter("P_PICKINGLINESID", GetType(String))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' Owner comes before depot and process in this call, unlike the picking-zone call above
        ' where process is first; arguments are matched by position, so that order must follow
        ' this procedure's own import.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_PICKING_SP_SPLIT_PICKING_TASK", p_OWNERIDParameter, p_DEPOTIDParameter, p_PROCESSIDParameter, p_PICKINGTASKIDParameter, p_PICKINGLINESIDParameter, p_UNAMEParameter, p_MSG)
    End Function

End Class
