' Runs database stored procedures for picking, packing slips, outbound processes and replenishment
' as typed methods on the Entity Framework context. Each method turns its .NET arguments into
' named ObjectParameter objects, then runs the mapped function import through the ObjectContext
' under the DbContext. Every method follows the same path: each input becomes either a parameter
' holding a value or a typed null parameter, then ExecuteFunction is called with those inputs
' followed by the caller's output parameters. The methods share no state beyond the context and
' its connection, and this code enforces no order of calls between them. Results come back as the
' Integer from ExecuteFunction and as the Value of each output ObjectParameter, which the caller
' creates before the call and reads after it.
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Objects

Partial Public Class ContextOutbound
    Inherits DbContext

    ''' <summary>
    ''' Wraps the PK_PICKING_SP_MERGE_PICKING_TASK function import with six inputs and three
    ''' caller-supplied outputs (p_PROCESSED, p_SKIPPED, p_MSG). Those outputs are passed through
    ''' untouched, so the caller must build them with the names and types the function import
    ''' declares and read their Value after the call returns. Overridable lets a subclass or test
    ''' double replace the database call without touching the parameter-building code.
    ''' </summary>
    Public Overridable Function PK_PICKING_SP_MERGE_PICKING_TASK(ByVal p_OWNERID As Nullable(Of Decimal), ByVal p_DEPOTID As Nullable(Of Decimal), ByVal p_PROCESSID As Nullable(Of Decimal), ByVal p_PICKINGTASKID As Nullable(Of Decimal), ByVal p_MERGEIDS As String, ByVal p_UNAME As String, ByVal p_PROCESSED As ObjectParameter, ByVal p_SKIPPED As ObjectParameter, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_OWNERIDParameter As ObjectParameter
        ' A Nullable(Of Decimal) cannot be handed to the value constructor when empty, because no
        ' runtime type can be inferred from Nothing. That is why every optional argument in this
        ' class is split into two branches.
        If p_OWNERID.HasValue Then
            ' With p_OWNERID = 5D the boxed value is a Decimal, so the parameter's type is
            ' Decimal, the same type the null branch declares explicitly. The function import
            ' therefore always sees a Decimal parameter, whichever branch runs.
            p_OWNERIDParameter = New ObjectParameter("P_OWNERID", p_OWNERID)
        Else
            ' Type-only constructor: the parameter keeps the declared Decimal type with no value,
            ' so the procedure receives a database null rather than a missing argument.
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

        Dim p_MERGEIDSParameter As ObjectParameter
        ' Only Nothing takes the null branch; an empty string is not Nothing and is sent as a
        ' value.
        If p_MERGEIDS IsNot Nothing Then
            ' The merge list is forwarded unchanged as one string parameter; no splitting or
            ' validation happens on this side, so its format is whatever the procedure expects.
            p_MERGEIDSParameter = New ObjectParameter("P_MERGEIDS", p_MERGEIDS)
        Else
            p_MERGEIDSParameter = New ObjectParameter("P_MERGEIDS", GetType(String))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' ObjectContext.ExecuteFunction without a result type returns the number of rows affected
        ' as reported by the provider. The first argument must match a function import name in the
        ' model, or the call fails at run time. Output values only appear in p_PROCESSED,
        ' p_SKIPPED and p_MSG after this call returns.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_PICKING_SP_MERGE_PICKING_TASK", p_OWNERIDParameter, p_DEPOTIDParameter, p_PROCESSIDParameter, p_PICKINGTASKIDParameter, p_MERGEIDSParameter, p_UNAMEParameter, p_PROCESSED, p_SKIPPED, p_MSG)
    End Function

    ''' <summary>
    ''' Wraps PK_OUTBOUND_SP_ADD_PACKING_SLIPS with nine inputs and four outputs, adding p_ERROR to
    ''' the processed, skipped and message outputs used elsewhere in this class. p_OUT_ORDERS is a
    ''' single string, so any list of orders travels to the procedure in one parameter. Each
    ''' nullable Decimal and the DateTime follow the same valued-or-typed-null rule as the other
    ''' methods.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_ADD_PACKING_SLIPS(ByVal p_OUTBOUND_TASK_ID As Nullable(Of Decimal), ByVal p_OUT_ORDERS As String, ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_PLATFORM_ID As Nullable(Of Decimal), ByVal p_TRAFICCONTROL_ID As Nullable(Of Decimal), ByVal p_DATE As Nullable(Of System.DateTime), ByVal p_NOTE As String, ByVal p_USER As String, ByVal p_PROCESSED As ObjectParameter, ByVal p_SKIPPED As ObjectParameter, ByVal p_ERROR As ObjectParameter, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_OUTBOUND_TASK_IDParameter As ObjectParameter
        If p_OUTBOUND_TASK_ID.HasValue Then
            p_OUTBOUND_TASK_IDParameter = New ObjectParameter("P_OUTBOUND_TASK_ID", p_OUTBOUND_TASK_ID)
        Else
            p_OUTBOUND_TASK_IDParameter = New ObjectParameter("P_OUTBOUND_TASK_ID", GetType(Decimal))
        End If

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
            ' A non-empty p_DATE boxes to a DateTime, matching the GetType(System.DateTime) used
            ' when it is empty, so the parameter type stays the same whichever branch runs.
            p_DATEParameter = New ObjectParameter("P_DATE", p_DATE)
        Else
            p_DATEParameter = New ObjectParameter("P_DATE", GetType(System.DateTime))
        End If

        Dim p_NOTEParameter As ObjectParameter
        If p_NOTE IsNot Nothing Then
            ' p_NOTE is optional text: Nothing becomes a typed null String parameter, while any
            ' other value, including an empty string, is passed through.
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

        ' The thirteen parameters are passed with the nine inputs first, in the order the method
        ' declares them, followed by the four outputs. The Integer returned is ExecuteFunction's
        ' affected-row count, not a success flag; the procedure's own outcome has to be read from
        ' p_ERROR and p_MSG.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_ADD_PACKING_SLIPS", p_OUTBOUND_TASK_IDParameter, p_OUT_ORDERSParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_PLATFORM_IDParameter, p_TRAFICCONTROL_IDParameter, p_DATEParameter, p_NOTEParameter, p_USERParameter, p_PROCESSED, p_SKIPPED, p_ERROR, p_MSG)
    End Function

    ''' <summary>
    ''' Wraps PK_OUTBOUND_SP_CLOSE_PACKINGSLIP_LIST, which takes the packing slips as one string
    ''' plus a user name and reports through three caller-owned outputs.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_CLOSE_PACKINGSLIP_LIST(ByVal p_PACKING_SLIPS As String, ByVal p_UNAME As String, ByVal p_PROCESSED As ObjectParameter, ByVal p_SKIPPED As ObjectParameter, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_PACKING_SLIPSParameter As ObjectParameter
        ' The slip list is not parsed or checked here; Nothing becomes a typed null String and any
        ' other string, empty or not, is sent as given.
        If p_PACKING_SLIPS IsNot Nothing Then
            p_PACKING_SLIPSParameter = New ObjectParameter("P_PACKING_SLIPS", p_PACKING_SLIPS)
        Else
            p_PACKING_SLIPSParameter = New ObjectParameter("P_PACKING_SLIPS", GetType(String))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' Returns ExecuteFunction's affected-row count; per-slip counts and text come back through
        ' p_PROCESSED, p_SKIPPED and p_MSG once the call completes.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_CLOSE_PACKINGSLIP_LIST", p_PACKING_SLIPSParameter, p_UNAMEParameter, p_PROCESSED, p_SKIPPED, p_MSG)
    End Function

    ''' <summary>
    ''' Wraps PK_OUTBOUND_SP_CREATE_PROCESS_BY_ORDER with an order string, owner, depot and user as
    ''' inputs, and with processed, skipped, error and message outputs.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_CREATE_PROCESS_BY_ORDER(ByVal p_OUT_ORDERS As String, ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_USER As String, ByVal p_PROCESSED As ObjectParameter, ByVal p_SKIPPED As ObjectParameter, ByVal p_ERROR As ObjectParameter, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_OUT_ORDERSParameter As ObjectParameter
        If p_OUT_ORDERS IsNot Nothing Then
            p_OUT_ORDERSParameter = New ObjectParameter("P_OUT_ORDERS", p_OUT_ORDERS)
        Else
            p_OUT_ORDERSParameter = New ObjectParameter("P_OUT_ORDERS", GetType(String))
        End If

        Dim p_OWNER_IDParameter As ObjectParameter
        ' When p_OWNER_ID is empty, the Decimal-typed null built below still occupies the
        ' P_OWNER_ID slot, so the function import always receives all four of its inputs.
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

        ' The four outputs are appended after the inputs exactly as the caller created them. Their
        ' Value is filled only after this call, so reading them any earlier gives no result.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_CREATE_PROCESS_BY_ORDER", p_OUT_ORDERSParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_USERParameter, p_PROCESSED, p_SKIPPED, p_ERROR, p_MSG)
    End Function

    ''' <summary>
    ''' Wraps PK_OUTBOUND_SP_PRO_USER_MANYTASKS_CHANGE. Unlike every other method here, p_OWNER_ID
    ''' is a String, so its parameter is typed String in both branches. A caller holding a numeric
    ''' owner id must convert it to text first.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_PRO_USER_MANYTASKS_CHANGE(ByVal p_OWNER_ID As String, ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_PROCESS_IDS As String, ByVal p_TASK_TYPES As String, ByVal p_ENABLE_TASKS As String, ByVal p_USER_ID As Nullable(Of Decimal), ByVal p_UNAME As String, ByVal p_PROCESSED As ObjectParameter, ByVal p_SKIPPED As ObjectParameter, ByVal p_ERROR As ObjectParameter, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter
        ' A String owner id uses the IsNot Nothing test instead of HasValue; an empty string is
        ' still sent as a value.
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

        Dim p_PROCESS_IDSParameter As ObjectParameter
        ' p_PROCESS_IDS, p_TASK_TYPES and p_ENABLE_TASKS are each forwarded as one string. This
        ' method does not check that their contents line up with one another; that is left to the
        ' procedure.
        If p_PROCESS_IDS IsNot Nothing Then
            p_PROCESS_IDSParameter = New ObjectParameter("P_PROCESS_IDS", p_PROCESS_IDS)
        Else
            p_PROCESS_IDSParameter = New ObjectParameter("P_PROCESS_IDS", GetType(String))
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
            ' p_USER_ID is numeric while p_UNAME is text, so the user arrives both as a Decimal id
            ' and as a name string, each with its own null rule.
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

        ' Eleven parameters are passed: seven inputs followed by the four caller-owned outputs
        ' p_PROCESSED, p_SKIPPED, p_ERROR and p_MSG.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_PRO_USER_MANYTASKS_CHANGE", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_PROCESS_IDSParameter, p_TASK_TYPESParameter, p_ENABLE_TASKSParameter, p_USER_IDParameter, p_UNAMEParameter, p_PROCESSED, p_SKIPPED, p_ERROR, p_MSG)
    End Function

    ''' <summary>
    ''' Wraps PK_OUTBOUND_SP_PRO_PICKING_MANYLINES with two Decimal ids, a lines-and-quantities
    ''' string and a user, and with p_MSG as the only output. There are no processed or skipped
    ''' counters, so p_MSG is the only feedback besides the returned count.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_PRO_PICKING_MANYLINES(ByVal p_TPKID As Nullable(Of Decimal), ByVal p_LPNDSTID As Nullable(Of Decimal), ByVal p_LINESANDQTY As String, ByVal p_USER As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TPKIDParameter As ObjectParameter
        If p_TPKID.HasValue Then
            p_TPKIDParameter = New ObjectParameter("P_TPKID", p_TPKID)
        Else
            p_TPKIDParameter = New ObjectParameter("P_TPKID", GetType(Decimal))
        End If

        Dim p_LPNDSTIDParameter As ObjectParameter
        If p_LPNDSTID.HasValue Then
            p_LPNDSTIDParameter = New ObjectParameter("P_LPNDSTID", p_LPNDSTID)
        Else
            p_LPNDSTIDParameter = New ObjectParameter("P_LPNDSTID", GetType(Decimal))
        End If

        Dim p_LINESANDQTYParameter As ObjectParameter
        ' p_LINESANDQTY is forwarded verbatim as one String parameter; its encoding of lines and
        ' quantities is not built or checked here.
        If p_LINESANDQTY IsNot Nothing Then
            p_LINESANDQTYParameter = New ObjectParameter("P_LINESANDQTY", p_LINESANDQTY)
        Else
            p_LINESANDQTYParameter = New ObjectParameter("P_LINESANDQTY", GetType(String))
        End If

        Dim p_USERParameter As ObjectParameter
        If p_USER IsNot Nothing Then
            p_USERParameter = New ObjectParameter("P_USER", p_USER)
        Else
            p_USERParameter = New ObjectParameter("P_USER", GetType(String))
        End If

        ' Returns the affected-row count from ExecuteFunction; p_MSG holds the procedure's message
        ' only after this returns.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_PRO_PICKING_MANYLINES", p_TPKIDParameter, p_LPNDSTIDParameter, p_LINESANDQTYParameter, p_USERParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Wraps PK_OUTBOUND_SP_OPENLPN_PICKINGTASK with p_TPK_ID, p_LPN_ID and p_UNAME as inputs and
    ''' p_MSG as output. Each empty id becomes a Decimal-typed null, not an omitted parameter.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_OPENLPN_PICKINGTASK(ByVal p_TPK_ID As Nullable(Of Decimal), ByVal p_LPN_ID As Nullable(Of Decimal), ByVal p_UNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TPK_IDParameter As ObjectParameter
        If p_TPK_ID.HasValue Then
            p_TPK_IDParameter = New ObjectParameter("P_TPK_ID", p_TPK_ID)
        Else
            p_TPK_IDParameter = New ObjectParameter("P_TPK_ID", GetType(Decimal))
        End If

        Dim p_LPN_IDParameter As ObjectParameter
        If p_LPN_ID.HasValue Then
            p_LPN_IDParameter = New ObjectParameter("P_LPN_ID", p_LPN_ID)
        Else
            p_LPN_IDParameter = New ObjectParameter("P_LPN_ID", GetType(Decimal))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' The parameter names passed here ("P_TPK_ID", "P_LPN_ID", "P_UNAME") must match the
        ' function import's declared names. ObjectParameter names are the link between this call
        ' and the model.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_OPENLPN_PICKINGTASK", p_TPK_IDParameter, p_LPN_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Wraps PK_OUTBOUND_SP_CLOSELPN_PICKINGTASK, which repeats the inputs of
    ''' PK_OUTBOUND_SP_OPENLPN_PICKINGTASK and adds a case id, weight, location type and location
    ''' id. Its only output is p_MSG.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_CLOSELPN_PICKINGTASK(ByVal p_TPK_ID As Nullable(Of Decimal), ByVal p_LPN_ID As Nullable(Of Decimal), ByVal p_CASE_ID As Nullable(Of Decimal), ByVal p_WEIGHT As Nullable(Of Decimal), ByVal p_LOCATION_TYPE As String, ByVal p_LOCATION_ID As Nullable(Of Decimal), ByVal p_UNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TPK_IDParameter As ObjectParameter
        If p_TPK_ID.HasValue Then
            p_TPK_IDParameter = New ObjectParameter("P_TPK_ID", p_TPK_ID)
        Else
            p_TPK_IDParameter = New ObjectParameter("P_TPK_ID", GetType(Decimal))
        End If

        Dim p_LPN_IDParameter As ObjectParameter
        If p_LPN_ID.HasValue Then
            p_LPN_IDParameter = New ObjectParameter("P_LPN_ID", p_LPN_ID)
        Else
            p_LPN_IDParameter = New ObjectParameter("P_LPN_ID", GetType(Decimal))
        End If

        Dim p_CASE_IDParameter As ObjectParameter
        If p_CASE_ID.HasValue Then
            p_CASE_IDParameter = New ObjectParameter("P_CASE_ID", p_CASE_ID)
        Else
            p_CASE_IDParameter = New ObjectParameter("P_CASE_ID", GetType(Decimal))
        End If

        Dim p_WEIGHTParameter As ObjectParameter
        ' A weight of 0D has a value and is sent as zero; only an empty Nullable produces a
        ' database null, so zero and "no weight" reach the procedure as different inputs.
        If p_WEIGHT.HasValue Then
            p_WEIGHTParameter = New ObjectParameter("P_WEIGHT", p_WEIGHT)
        Else
            p_WEIGHTParameter = New ObjectParameter("P_WEIGHT", GetType(Decimal))
        End If

        Dim p_LOCATION_TYPEParameter As ObjectParameter
        ' p_LOCATION_TYPE is text and p_LOCATION_ID is numeric. Each is nulled on its own, so one
        ' may be sent without the other.
        If p_LOCATION_TYPE IsNot Nothing Then
            p_LOCATION_TYPEParameter = New ObjectParameter("P_LOCATION_TYPE", p_LOCATION_TYPE)
        Else
            p_LOCATION_TYPEParameter = New ObjectParameter("P_LOCATION_TYPE", GetType(String))
        End If

        Dim p_LOCATION_IDParameter As ObjectParameter
        If p_LOCATION_ID.HasValue Then
            p_LOCATION_IDParameter = New ObjectParameter("P_LOCATION_ID", p_LOCATION_ID)
        Else
            p_LOCATION_IDParameter = New ObjectParameter("P_LOCATION_ID", GetType(Decimal))
        End If

        Dim p_UNAMEParameter As ObjectParameter
        If p_UNAME IsNot Nothing Then
            p_UNAMEParameter = New ObjectParameter("P_UNAME", p_UNAME)
        Else
            p_UNAMEParameter = New ObjectParameter("P_UNAME", GetType(String))
        End If

        ' Eight parameters are passed: seven inputs followed by p_MSG. The returned Integer is
        ' ExecuteFunction's row count.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_CLOSELPN_PICKINGTASK", p_TPK_IDParameter, p_LPN_IDParameter, p_CASE_IDParameter, p_WEIGHTParameter, p_LOCATION_TYPEParameter, p_LOCATION_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Wraps PK_OUTBOUND_SP_CANCEL_SHAREOUT. The process id comes first here, ahead of owner and
    ''' depot, unlike PK_PICKING_SP_MERGE_PICKING_TASK, which takes owner first. Parameters are
    ''' named, so callers should check these argument positions rather than copy another method's
    ''' order.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_CANCEL_SHAREOUT(ByVal p_PROCESSID As Nullable(Of Decimal), ByVal p_OWNERID As Nullable(Of Decimal), ByVal p_DEPOTID As Nullable(Of Decimal), ByVal p_USER As String, ByVal p_MSG As ObjectParameter) As Integer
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

        ' The process, owner, depot and user inputs are followed by p_MSG, the only output, which
        ' the caller must read after this returns.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_CANCEL_SHAREOUT", p_PROCESSIDParameter, p_OWNERIDParameter, p_DEPOTIDParameter, p_USERParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Wraps PK_OUTBOUND_SP_DELETE_MANYPICKING_LINE. p_TPL_ID is a String rather than a Decimal, so
    ''' one call can carry whatever text form of line ids the procedure accepts.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_DELETE_MANYPICKING_LINE(ByVal p_TPL_ID As String, ByVal p_USER As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_TPL_IDParameter As ObjectParameter
        ' A Nothing p_TPL_ID becomes a typed null String; this method never rejects it, so an
        ' empty or null id list still reaches the database.
        If p_TPL_ID IsNot Nothing Then
            p_TPL_IDParameter = New ObjectParameter("P_TPL_ID", p_TPL_ID)
        Else
            p_TPL_IDParameter = New ObjectParameter("P_TPL_ID", GetType(String))
        End If

        Dim p_USERParameter As ObjectParameter
        If p_USER IsNot Nothing Then
            p_USERParameter = New ObjectParameter("P_USER", p_USER)
        Else
            p_USERParameter = New ObjectParameter("P_USER", GetType(String))
        End If

        ' Three parameters are passed: the id string, the user and p_MSG. The Integer result is
        ' the affected-row count reported by ExecuteFunction.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_DELETE_MANYPICKING_LINE", p_TPL_IDParameter, p_USERParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Wraps PK_REPLENISH_SP_REPLENISH_FORECAST_SIMULATE. Its outputs are p_GROUP_PROCESS_ID and
    ''' p_MSG, not counters. A caller can read the group id from p_GROUP_PROCESS_ID.Value and pass
    ''' it as p_PROCESS_GROUP_ID to PK_REPLENISH_SP_REPLENISH_FCAST_TASK_CREATE. Nothing in this
    ''' class enforces that order.
    ''' </summary>
    Public Overridable Function PK_REPLENISH_SP_REPLENISH_FORECAST_SIMULATE(ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_PROCESS_ID As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_GROUP_PROCESS_ID As ObjectParameter, ByVal p_MSG As ObjectParameter) As Integer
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

        Dim p_PROCESS_IDParameter As ObjectParameter
        If p_PROCESS_ID.HasValue Then
            p_PROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID)
        Else
            p_PROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", GetType(Decimal))
        End If

        Dim p_USERNAMEParameter As ObjectParameter
        ' The user name goes under the parameter name "P_USERNAME", not "P_USER" or "P_UNAME" as
        ' in other methods; each name must match its own function import.
        If p_USERNAME IsNot Nothing Then
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", p_USERNAME)
        Else
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", GetType(String))
        End If

        ' p_GROUP_PROCESS_ID is passed before p_MSG, after the four inputs. Its Value is available
        ' only once this call has returned.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_REPLENISH_SP_REPLENISH_FORECAST_SIMULATE", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_PROCESS_IDParameter, p_USERNAMEParameter, p_GROUP_PROCESS_ID, p_MSG)
    End Function

    ''' <summary>
    ''' Wraps PK_REPLENISH_SP_REPLENISH_FCAST_TASK_CREATE, taking both a process id and a process
    ''' group id along with owner, depot and user name, and returning text through p_MSG.
    ''' </summary>
    Public Overridable Function PK_REPLENISH_SP_REPLENISH_FCAST_TASK_CREATE(ByVal p_PROCESS_ID As Nullable(Of Decimal), ByVal p_PROCESS_GROUP_ID As Nullable(Of Decimal), ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_USERNAME As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_PROCESS_IDParameter As ObjectParameter
        If p_PROCESS_ID.HasValue Then
            p_PROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", p_PROCESS_ID)
        Else
            p_PROCESS_IDParameter = New ObjectParameter("P_PROCESS_ID", GetType(Decimal))
        End If

        Dim p_PROCESS_GROUP_IDParameter As ObjectParameter
        If p_PROCESS_GROUP_ID.HasValue Then
            ' If p_PROCESS_GROUP_ID came from a previous simulate call's output, the caller has to
            ' convert that output's Value to a Decimal first, because this method takes a
            ' Nullable(Of Decimal).
            p_PROCESS_GROUP_IDParameter = New ObjectParameter("P_PROCESS_GROUP_ID", p_PROCESS_GROUP_ID)
        Else
            p_PROCESS_GROUP_IDParameter = New ObjectParameter("P_PROCESS_GROUP_ID", GetType(Decimal))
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

        Dim p_USERNAMEParameter As ObjectParameter
        If p_USERNAME IsNot Nothing Then
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", p_USERNAME)
        Else
            p_USERNAMEParameter = New ObjectParameter("P_USERNAME", GetType(String))
        End If

        ' The five inputs are followed by p_MSG; the returned Integer is the row count from
        ' ExecuteFunction, not a count of created tasks.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_REPLENISH_SP_REPLENISH_FCAST_TASK_CREATE", p_PROCESS_IDParameter, p_PROCESS_GROUP_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Wraps PK_OUTBOUND_SP_CREATE_PACKING_SLIP for a single Decimal p_ORDER_ID, where
    ''' PK_OUTBOUND_SP_ADD_PACKING_SLIPS takes an order string. It also adds the text flag
    ''' p_CREATE_OUTBOUND_TASK and reports only through p_MSG.
    ''' </summary>
    Public Overridable Function PK_OUTBOUND_SP_CREATE_PACKING_SLIP(ByVal p_ORDER_ID As Nullable(Of Decimal), ByVal p_OWNER_ID As Nullable(Of Decimal), ByVal p_DEPOT_ID As Nullable(Of Decimal), ByVal p_PLATFORM_ID As Nullable(Of Decimal), ByVal p_TRAFICCONTROL_ID As Nullable(Of Decimal), ByVal p_DATE As Nullable(Of System.DateTime), ByVal p_NOTE As String, ByVal p_CREATE_OUTBOUND_TASK As String, ByVal p_USER As String, ByVal p_MSG As ObjectParameter) As Integer
        Dim p_ORDER_IDParameter As ObjectParameter
        If p_ORDER_ID.HasValue Then
            p_ORDER_IDParameter = New ObjectParameter("P_ORDER_ID", p_ORDER_ID)
        Else
            p_ORDER_IDParameter = New ObjectParameter("P_ORDER_ID", GetType(Decimal))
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
            p_DATEParameter = New ObjectParameter("P_DATE", GetType(System.DateTime))
        End If

        Dim p_NOTEParameter As ObjectParameter
        If p_NOTE IsNot Nothing Then
            p_NOTEParameter = New ObjectParameter("P_NOTE", p_NOTE)
        Else
            p_NOTEParameter = New ObjectParameter("P_NOTE", GetType(String))
        End If

        Dim p_CREATE_OUTBOUND_TASKParameter As ObjectParameter
        ' p_CREATE_OUTBOUND_TASK is a String, not a Boolean, so whatever text the caller passes is
        ' forwarded unchanged; Nothing becomes a typed null String.
        If p_CREATE_OUTBOUND_TASK IsNot Nothing Then
            p_CREATE_OUTBOUND_TASKParameter = New ObjectParameter("P_CREATE_OUTBOUND_TASK", p_CREATE_OUTBOUND_TASK)
        Else
            p_CREATE_OUTBOUND_TASKParameter = New ObjectParameter("P_CREATE_OUTBOUND_TASK", GetType(String))
        End If

        Dim p_USERParameter As ObjectParameter
        If p_USER IsNot Nothing Then
            p_USERParameter = New ObjectParameter("P_USER", p_USER)
        Else
            p_USERParameter = New ObjectParameter("P_USER", GetType(String))
        End If

        ' Ten parameters are passed: nine inputs in declaration order followed by p_MSG. The
        ' Integer result is ExecuteFunction's affected-row count.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_OUTBOUND_SP_CREATE_PACKING_SLIP", p_ORDER_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_PLATFORM_IDParameter, p_TRAFICCONTROL_IDParameter, p_DATEParameter, p_NOTEParameter, p_CREATE_OUTBOUND_TASKParameter, p_USERParameter, p_MSG)
    End Function

End Class
