Imports Oracle.DataAccess.Client

''' <summary>
''' Runs of the SAP interface that bill the inbound and outbound orders of a date range, and the
''' rows such a run would bill. Each call runs a procedure of PK_INTERFACES on the context's
''' connection.
''' </summary>
Public Class InterfaceProcessSAPDao
    ''' <summary>
    ''' The context whose database connection every call in this class uses. This class opens that
    ''' connection when needed but does not close it.
    ''' </summary>
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Builds a stored-procedure command on the context's own connection, so these calls share that
    ''' connection with the context. Callers dispose the returned command through Using.
    ''' </summary>
    Private Function NewProcedure(Name As String) As OracleCommand
        Dim Connection = CType(Context.Database.Connection, OracleConnection)
        ' The state is checked on every call because the context may hand over a closed
        ' connection, and calling Open on one that is already open throws.
        If Connection.State <> ConnectionState.Open Then Connection.Open()
        Dim Cmd = Connection.CreateCommand()
        Cmd.CommandText = Name
        Cmd.CommandType = CommandType.StoredProcedure
        Return Cmd
    End Function

    ''' <summary>Starts a billing run of the orders of an owner and depot between two dates and
    ''' returns the id of the run (TMT_INTERFACE_PROCESS).</summary>
    Private Function RunFact(Procedure As String, OwnerId As Long, DepotId As Long, p_username As String, p_date_start As Object, p_date_end As Object) As Long
        ' The output p_inp_id is added without a value. ExecuteNonQuery lets the procedure fill it
        ' with the id of the new run.
        Using Cmd = NewProcedure(Procedure)
            SetParameter(Cmd, "p_owner_id", ParameterDirection.Input, OracleDbType.Int64, OwnerId)
            SetParameter(Cmd, "p_depot_id", ParameterDirection.Input, OracleDbType.Int64, DepotId)
            SetParameter(Cmd, "p_username", ParameterDirection.Input, OracleDbType.Varchar2, p_username)
            SetParameter(Cmd, "p_date_start", ParameterDirection.Input, OracleDbType.Date, p_date_start)
            SetParameter(Cmd, "p_date_end", ParameterDirection.Input, OracleDbType.Date, p_date_end)
            SetParameter(Cmd, "p_inp_id", ParameterDirection.Output, OracleDbType.Int64)
            Cmd.ExecuteNonQuery()
            ' The output is converted through its text, so an output of 4521 becomes the Long
            ' 4521.
            Return CLng(Cmd.Parameters("p_inp_id").Value.ToString)
        End Using
    End Function

    ''' <summary>One page of the orders a run would bill; p_count_query receives their number.</summary>
    Private Function FactRows(Procedure As String, OwnerId As Long, DepotId As Long, p_date_start As Object, p_date_end As Object, Skip As Long, Take As Long, SortExpression As String, ByRef p_count_query As Long) As DataTable
        ' Takes the same owner, depot and date inputs as RunFact, but no username. It adds paging
        ' and sort inputs and returns rows instead of starting a run.
        Using Cmd = NewProcedure(Procedure)
            SetParameter(Cmd, "p_owner_id", ParameterDirection.Input, OracleDbType.Int64, OwnerId)
            SetParameter(Cmd, "p_depot_id", ParameterDirection.Input, OracleDbType.Int64, DepotId)
            SetParameter(Cmd, "p_date_start", ParameterDirection.Input, OracleDbType.Date, p_date_start)
            SetParameter(Cmd, "p_date_end", ParameterDirection.Input, OracleDbType.Date, p_date_end)
            SetParameter(Cmd, "p_skip", ParameterDirection.Input, OracleDbType.Int64, Skip)
            SetParameter(Cmd, "p_take", ParameterDirection.Input, OracleDbType.Int64, Take)
            ' The sort expression travels as a parameter value and is not joined into SQL text
            ' here.
            SetParameter(Cmd, "p_sort_expression", ParameterDirection.Input, OracleDbType.Varchar2, SortExpression)
            SetParameter(Cmd, "p_count_query", ParameterDirection.Output, OracleDbType.Int64)
            ' ExecuteReader reads the result from this ref cursor.
            SetParameter(Cmd, "p_cursor", ParameterDirection.Output, OracleDbType.RefCursor)
            Dim Table As New DataTable
            Using Reader = Cmd.ExecuteReader()
                Table.Load(Reader)
            End Using
            ' The total arrives beside the page, so one call gives a pager both the page's rows
            ' and the overall count.
            p_count_query = CLng(Cmd.Parameters("p_count_query").Value.ToString)
            Return Table
        End Using
    End Function

    ''' <summary>
    ''' The public methods differ only in the PK_INTERFACES procedure they name. Inbound and
    ''' outbound share RunFact and FactRows, so a parameter change there affects both directions.
    ''' </summary>
    Public Function sp_fact_inbound_orders(OwnerId As Long, DepotId As Long, p_username As String, p_date_start As Object, p_date_end As Object) As Long
        Return RunFact("PK_INTERFACES.SP_FACT_INBOUND_ORDERS", OwnerId, DepotId, p_username, p_date_start, p_date_end)
    End Function

    Public Function sp_fact_outbound_orders(OwnerId As Long, DepotId As Long, p_username As String, p_date_start As Object, p_date_end As Object) As Long
        Return RunFact("PK_INTERFACES.SP_FACT_OUTBOUND_ORDERS", OwnerId, DepotId, p_username, p_date_start, p_date_end)
    End Function

    ''' <summary>
    ''' The _vo1 variants list the rows for the same dates page by page without starting a run,
    ''' which is why they take no username.
    ''' </summary>
    Public Function sp_fact_inbound_orders_vo1(OwnerId As Long, DepotId As Long, p_date_start As Object, p_date_end As Object, Skip As Long, Take As Long, SortExpression As String, ByRef p_count_query As Long) As DataTable
        Return FactRows("PK_INTERFACES.SP_FACT_INBOUND_ORDERS_VO1", OwnerId, DepotId, p_date_start, p_date_end, Skip, Take, SortExpression, p_count_query)
    End Function

    Public Function sp_fact_outbound_orders_vo1(OwnerId As Long, DepotId As Long, p_date_start As Object, p_date_end As Object, Skip As Long, Take As Long, SortExpression As String, ByRef p_count_query As Long) As DataTable
        Return FactRows("PK_INTERFACES.SP_FACT_OUTBOUND_ORDERS_VO1", OwnerId, DepotId, p_date_start, p_date_end, Skip, Take, SortExpression, p_count_query)
    End Function
End Class
