Imports Oracle.DataAccess.Client

''' <summary>
''' Runs of the interfaces (TMT_INTERFACE_PROCESS): the list, the interfaces and results to filter
''' by, and the key/value fields a run carried. The field tables are read through procedures of
''' PK_INTERFACES, whose columns depend on the interface.
''' </summary>
Public Class TmtInterfacesProcessDao
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    Private Function Filter(InpId As Long, IntId As Long, IntName As String, InpInputFile As String, InpDateStart As Date, InpDateEnd As Date, InpsId As Long, InpsName As String, InprId As Long, InprName As String) As IQueryable(Of VMT_INTERFACE_PROCESS_VO1)
        ' Date.MinValue means an unset bound. The flags are computed outside the query, so each
        ' side of the date range can be switched off on its own.
        Dim NoStart = InpDateStart = Date.MinValue
        Dim NoEnd = InpDateEnd = Date.MinValue
        ' An id of 0 or an empty text drops its condition, and texts match as case-insensitive
        ' substrings. Both date bounds test INP_DATE_START and are inclusive: with only a start
        ' bound, every run started at or after that moment is kept. An end bound whose time is
        ' midnight leaves out runs started later on that same day.
        Return From o In Context.VMT_INTERFACE_PROCESS_VO1
               Where (InpId = 0 OrElse o.INP_ID = InpId) _
               AndAlso (IntId = 0 OrElse o.INT_ID = IntId) _
               AndAlso (String.IsNullOrEmpty(IntName) OrElse o.INT_NAME.ToLower.Contains(IntName.ToLower)) _
               AndAlso (String.IsNullOrEmpty(InpInputFile) OrElse o.INP_INPUT_FILE.ToLower.Contains(InpInputFile.ToLower)) _
               AndAlso (NoStart OrElse o.INP_DATE_START >= InpDateStart) _
               AndAlso (NoEnd OrElse o.INP_DATE_START <= InpDateEnd) _
               AndAlso (InpsId = 0 OrElse o.INPS_ID = InpsId) _
               AndAlso (String.IsNullOrEmpty(InpsName) OrElse o.INPS_NAME.ToLower.Contains(InpsName.ToLower)) _
               AndAlso (InprId = 0 OrElse o.INPR_ID = InprId) _
               AndAlso (String.IsNullOrEmpty(InprName) OrElse o.INPR_NAME.ToLower.Contains(InprName.ToLower))
               Select o
    End Function

    Public Function GetList(InpId As Long, IntId As Long, IntName As String, InpInputFile As String, InpDateStart As Date, InpDateEnd As Date, InpsId As Long, InpsName As String, InprId As Long, InprName As String, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_INTERFACE_PROCESS_VO1)
        Dim q = Filter(InpId, IntId, IntName, InpInputFile, InpDateStart, InpDateEnd, InpsId, InpsName, InprId, InprName)
        ' Unlike the other lists, the default order is INP_ID descending, so the highest ids come
        ' first; a sort expression replaces it entirely. Skip and Take both 0 return every row.
        q = If(String.IsNullOrEmpty(SortExpression), q.OrderByDescending(Function(o) o.INP_ID), q.OrderBy(SortExpression))
        If Take = 0 AndAlso Skip = 0 Then Return q.ToList
        Return q.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetListCount(InpId As Long, IntId As Long, IntName As String, InpInputFile As String, InpDateStart As Date, InpDateEnd As Date, InpsId As Long, InpsName As String, InprId As Long, InprName As String) As Integer
        ' Same Filter as GetList, so the count matches the pages it returns.
        Return Filter(InpId, IntId, IntName, InpInputFile, InpDateStart, InpDateEnd, InpsId, InpsName, InprId, InprName).Count
    End Function

    Public Function GetListTmtInterface() As List(Of VMT_INTERFACES_VO1)
        ' All interfaces ordered by name, not narrowed by owner or depot.
        Return (From o In Context.VMT_INTERFACES_VO1 Order By o.INT_NAME Select o).ToList
    End Function

    Public Function GetListTmtInterfacePrcResults() As List(Of VMT_INTERFACE_PRC_RESULTS_VO1)
        ' All process results ordered by name, with no narrowing at all.
        Return (From o In Context.VMT_INTERFACE_PRC_RESULTS_VO1 Order By o.INPR_NAME Select o).ToList
    End Function

    Private Function NewProcedure(Name As String) As OracleCommand
        ' Runs the procedure on the context's own connection, cast to an OracleConnection, so a
        ' non-Oracle connection fails here with a cast error.
        Dim Connection = CType(Context.Database.Connection, OracleConnection)
        ' Opens the connection only when it is not already open; it stays open afterwards, and
        ' callers dispose only the command.
        If Connection.State <> ConnectionState.Open Then Connection.Open()
        Dim Cmd = Connection.CreateCommand()
        Cmd.CommandText = Name
        ' StoredProcedure makes the command text the name of the procedure to call rather than
        ' SQL.
        Cmd.CommandType = CommandType.StoredProcedure
        Return Cmd
    End Function

    Private Shared Function Load(Cmd As OracleCommand) As DataTable
        Dim Table As New DataTable
        ' Executes the command and reads the ref cursor's rows into a new DataTable. The reader is
        ' disposed before the caller reads any output parameter.
        Using Reader = Cmd.ExecuteReader()
            Table.Load(Reader)
        End Using
        Return Table
    End Function

    ''' <summary>One page of the runs of an owner and depot, narrowed by interface, file, start date,
    ''' state, result and a field key/value; p_count_query receives their number.</summary>
    Public Function GetInterfaceProcessVo1(p_owner_id As Long, p_depot_id As Long, ByRef p_count_query As Long, p_int_id As Long, p_inp_input_file As String, p_inp_date_start As Date, p_inps_id As Long, p_inpr_id As Long, p_inpf_key As String, p_inpf_value As String, p_sort_expression As String, p_skip As Long, p_take As Long) As DataTable
        ' Each value is sent with an explicit Oracle type. The last two parameters are outputs:
        ' p_count_query receives the total and p_cursor carries the page rows.
        Using Cmd = NewProcedure("PK_INTERFACES.SP_INTERFACE_PROCESS_VO1")
            SetParameter(Cmd, "p_owner_id", ParameterDirection.Input, OracleDbType.Int64, p_owner_id)
            SetParameter(Cmd, "p_depot_id", ParameterDirection.Input, OracleDbType.Int64, p_depot_id)
            SetParameter(Cmd, "p_int_id", ParameterDirection.Input, OracleDbType.Int64, p_int_id)
            SetParameter(Cmd, "p_inp_input_file", ParameterDirection.Input, OracleDbType.Varchar2, p_inp_input_file)
            ' The start date is passed as given, with no Date.MinValue check like the one Filter
            ' uses.
            SetParameter(Cmd, "p_inp_date_start", ParameterDirection.Input, OracleDbType.Date, p_inp_date_start)
            SetParameter(Cmd, "p_inps_id", ParameterDirection.Input, OracleDbType.Int64, p_inps_id)
            SetParameter(Cmd, "p_inpr_id", ParameterDirection.Input, OracleDbType.Int64, p_inpr_id)
            SetParameter(Cmd, "p_inpf_key", ParameterDirection.Input, OracleDbType.Varchar2, p_inpf_key)
            SetParameter(Cmd, "p_inpf_value", ParameterDirection.Input, OracleDbType.Varchar2, p_inpf_value)
            SetParameter(Cmd, "p_sort_expression", ParameterDirection.Input, OracleDbType.Varchar2, p_sort_expression)
            SetParameter(Cmd, "p_skip", ParameterDirection.Input, OracleDbType.Int64, p_skip)
            SetParameter(Cmd, "p_take", ParameterDirection.Input, OracleDbType.Int64, p_take)
            SetParameter(Cmd, "p_count_query", ParameterDirection.Output, OracleDbType.Int64)
            SetParameter(Cmd, "p_cursor", ParameterDirection.Output, OracleDbType.RefCursor)
            Dim Table = Load(Cmd)
            ' The total is read after Load. Its value is turned into text and then into a Long, so
            ' an output of 57 becomes "57" and then 57, and the caller sees it through the ByRef
            ' argument.
            p_count_query = CLng(Cmd.Parameters("p_count_query").Value.ToString)
            Return Table
        End Using
    End Function

    ''' <summary>One page of the key/value fields of a run; p_count_query receives their number.</summary>
    Public Function GetInterfaceProcessFields(p_inp_id As Long, ByRef p_count_query As Decimal, p_sort_expression As String, p_skip As Long, p_take As Long) As DataTable
        ' Same pattern as GetInterfaceProcessVo1, narrowed to one run. Sorting and paging are left
        ' to the procedure through the sort, skip and take arguments.
        Using Cmd = NewProcedure("PK_INTERFACES.SP_INTERFACE_PROCESS_FIELDS")
            SetParameter(Cmd, "p_inp_id", ParameterDirection.Input, OracleDbType.Int64, p_inp_id)
            SetParameter(Cmd, "p_sort_expression", ParameterDirection.Input, OracleDbType.Varchar2, p_sort_expression)
            SetParameter(Cmd, "p_skip", ParameterDirection.Input, OracleDbType.Int64, p_skip)
            SetParameter(Cmd, "p_take", ParameterDirection.Input, OracleDbType.Int64, p_take)
            SetParameter(Cmd, "p_count_query", ParameterDirection.Output, OracleDbType.Int64)
            SetParameter(Cmd, "p_cursor", ParameterDirection.Output, OracleDbType.RefCursor)
            Dim Table = Load(Cmd)
            ' Here the total comes back as a Decimal, converted with CDec from the value's text.
            p_count_query = CDec(Cmd.Parameters("p_count_query").Value.ToString)
            Return Table
        End Using
    End Function

    ''' <summary>The field keys an interface's runs carry.</summary>
    Public Function GetInterfacesFields(p_inp_interface_id As Integer) As DataTable
        Using Cmd = NewProcedure("PK_INTERFACES.SP_INTERFACES_FIELDS")
            ' The method's Integer argument is sent as Int64 under the name p_interface_id. Only
            ' the cursor comes back, with no count.
            SetParameter(Cmd, "p_interface_id", ParameterDirection.Input, OracleDbType.Int64, p_inp_interface_id)
            SetParameter(Cmd, "p_cursor", ParameterDirection.Output, OracleDbType.RefCursor)
            Return Load(Cmd)
        End Using
    End Function
End Class
