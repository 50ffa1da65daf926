' Reads inventory data from the Oracle-backed ContextInventory in two ways: LINQ queries over
' VIN_INVENTORIES_VO1 for a filtered, sorted, paged inventory list and its matching count, and
' hand-written SQL over the PK_INVT_INVENTORIES.getLocations2 table function for a window of
' locations and their total. A stored procedure call hands back report query text and a count
' query as output strings. GetQueryResultSet runs any SQL text into a DataTable. Each SQL-based
' method works on the context's own connection and leaves it closed on exit.
Imports System.Data.Entity

Public Class GeneralInventoryDao
    Private Context As ContextInventory

    Public Sub New(ByVal Context As ContextInventory)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Returns one page of inventories for an owner and depot. Skip and Take both 0 return every
    ''' row; any exception is passed on to the caller.
    ''' </summary>
    Public Function GetCList(OwnerId As Long, DepotId As Long, Skip As Long, Take As Long, SortExpression As String, Optional ByVal Name As String = Nothing, Optional StateFiltert As String = Nothing, Optional Deleted As String = "N") As List(Of VIN_INVENTORIES_VO1)
        GetCList = Nothing
        Try

            ' A filter passed as Nothing drops that condition. Name matches as a case-insensitive
            ' substring because both sides are upper-cased. Deleted defaults to "N", so deleted
            ' rows appear only when the caller passes another value or Nothing.
            Dim iQ1 As IQueryable(Of VIN_INVENTORIES_VO1) = Me.Context.VIN_INVENTORIES_VO1.Where(Function(o) o.INVT_OWNER_ID = OwnerId AndAlso o.INVT_DEPOT_ID = DepotId AndAlso _
                                                                                                          (o.INVT_NAME.ToUpper.Contains(Name.ToUpper) Or Name Is Nothing) AndAlso _
                                                                                                          (o.INVT_STATE = StateFiltert Or StateFiltert Is Nothing) AndAlso (o.INVT_DELETED = Deleted Or Deleted Is Nothing)
                                                                                                    ).Select(Function(o) o)

            ' Util.OrderBy applies the sort text to the query; when SortExpression is Nothing, no
            ' ordering is added.
            If Not SortExpression Is Nothing Then
                iQ1 = Util.OrderBy(iQ1, SortExpression)
            End If

            ' Paging is off only when both values are zero. Skip 20, Take 10 returns rows 21 to
            ' 30; Skip 5, Take 0 still pages and returns an empty list.
            If Take = 0 AndAlso Skip = 0 Then
                GetCList = iQ1.ToList
            Else
                GetCList = iQ1.Skip(Skip).Take(Take).ToList
            End If

        Catch ex As Exception
            ' Throw without an argument rethrows the same exception and keeps its original stack
            ' trace.
            Throw

        Finally

        End Try
    End Function

    ''' <summary>
    ''' Keep the filter identical to GetCList so the count matches the list; an exception is
    ''' passed on to the caller.
    ''' </summary>
    Public Function GetCountList(OwnerId As Long, DepotId As Long, Optional ByVal Name As String = Nothing, Optional StateFiltert As String = Nothing, Optional Deleted As String = "N") As Long
        GetCountList = Nothing
        Try

            Dim iQ1 As IQueryable(Of VIN_INVENTORIES_VO1) = Me.Context.VIN_INVENTORIES_VO1.Where(Function(o) o.INVT_OWNER_ID = OwnerId AndAlso o.INVT_DEPOT_ID = DepotId AndAlso _
                                                                                                          (o.INVT_NAME.ToUpper.Contains(Name.ToUpper) Or Name Is Nothing) AndAlso _
                                                                                                          (o.INVT_STATE = StateFiltert Or StateFiltert Is Nothing) AndAlso (o.INVT_DELETED = Deleted Or Deleted Is Nothing)
                                                                                                    ).Select(Function(o) o)


            ' Count runs as one aggregate query on the database, giving the total that matches the
            ' rows GetCList pages through.
            GetCountList = iQ1.Count

        Catch ex As Exception
            Throw

        Finally

        End Try
    End Function

    ''' <summary>
    ''' Prints a fixed expansion for depot 70, rows 2 to 51.
    ''' </summary>
    Public Sub GetLocations()
        For Each location As String In GetLocations("PA,PB,PC,PD;1-256;10-80;1", 70, 1, 50).Values
            Debug.WriteLine(location)
        Next
    End Sub

    ''' <summary>
    ''' Returns one window of the locations that getLocations2 yields for the expression and depot.
    ''' Each entry is keyed by location id as text, with the location code as the value. A Hashtable
    ''' keeps no insertion order, so enumerating Values need not follow the query's row order. A
    ''' repeated location id makes Add throw ArgumentException.
    ''' </summary>
    Public Function GetLocations(ByVal Expression As String, ByVal DepotId As Long, ByVal Skip As Long, ByVal Take As Long) As Hashtable
        Try
            ' Row numbers are assigned in an inner query because filtering Oracle's rownum
            ' directly with a lower bound above 1 returns no rows. Skip rows are passed over:
            ' Skip 1, Take 50 gives rows 2 to 51.
            Dim sql As String = "select location_id, location_code from ( " & _
                                      "    select rownum as row_num, location_id, location_code from ( " & _
                                      "        select * from table(PK_INVT_INVENTORIES.getLocations2(:p_expression, :p_depot_id)) " & _
                                      "    ) " & _
                                      ") where row_num between :p_from and :p_to "

            Try

                ' Open is unconditional, so the connection must be closed on entry; the Finally then
                ' closes the context's own connection again.
                Me.Context.Database.Connection.Open()
                Dim command As Oracle.DataAccess.Client.OracleCommand = New Oracle.DataAccess.Client.OracleCommand(sql, Me.Context.Database.Connection)
                command.CommandType = CommandType.Text
                ' Binding by name matches the :p_ placeholders to the parameter names below,
                ' whatever order they are added in.
                command.BindByName = True
                command.Parameters.Add("p_expression", Expression)
                command.Parameters.Add("p_depot_id", DepotId)
                ' Skip and Take become an inclusive 1-based range: Skip 0, Take 50 gives rows 1 to
                ' 50. Take 0 makes p_from exceed p_to, so nothing is returned.
                command.Parameters.Add("p_from", Skip + 1)
                command.Parameters.Add("p_to", Skip + Take)

                Dim LocationList As Hashtable = New Hashtable()
                Dim dr As Oracle.DataAccess.Client.OracleDataReader
                dr = command.ExecuteReader()
                While dr.Read()
                    LocationList.Add(dr("LOCATION_ID").ToString(), dr("LOCATION_CODE"))
                End While

                Return LocationList

            Finally
                Me.Context.Database.Connection.Close()
            End Try

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Counts every row getLocations2 yields for the same expression and depot, which is the total
    ''' that GetLocations windows are taken from.
    ''' </summary>
    Public Function GetCountLocations(ByVal Expression As String, ByVal DepotId As Long) As Long
        Try
            Dim sql As String

            sql = "SELECT COUNT(*) QTY_REGISTERS FROM TABLE(PK_INVT_INVENTORIES.getLocations2(:p_expression, :p_depot_id)) "

            Try

                Me.Context.Database.Connection.Open()
                Dim command As Oracle.DataAccess.Client.OracleCommand = New Oracle.DataAccess.Client.OracleCommand(sql, Me.Context.Database.Connection)
                command.CommandType = CommandType.Text
                command.BindByName = True
                command.Parameters.Add("p_expression", Expression)
                command.Parameters.Add("p_depot_id", DepotId)

                ' Qty stays 0 if the reader returns no row.
                Dim Qty As Long = 0

                Dim dr As Oracle.DataAccess.Client.OracleDataReader
                dr = command.ExecuteReader()
                ' COUNT(*) yields exactly one row, so the loop assigns once; the numeric column
                ' value is converted implicitly to Long.
                While dr.Read()
                    Qty = dr("QTY_REGISTERS")
                End While

                Return Qty

            Finally
                Me.Context.Database.Connection.Close()
            End Try

        Catch ex As Exception
            Throw
        End Try
    End Function

    'PK_INVT_MAIN_SP_RPT_LPNITEMS---------------------------------------------------------------------
    Public Function GetLpnitemsQueryString(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal SortIndex As Integer, _
                                                    ByVal SortExpression As String, _
                                                    ByVal Skip As Long, ByVal Take As Long, _
                                                    ByVal Lpn_Code As String, ByVal Sku As String, _
                                                    ByVal Sku2 As String, ByVal Lot As String, ByVal Serial As String, _
                                                    ByVal Description As String, ByVal Qa_State_Id As Nullable(Of Decimal), _
                                                    ByVal Lpn_Location As String) As Hashtable
        ' Calls PK_INVT_MAIN_SP_RPT_LPNITEMS with the filters, sort text and window. It returns
        ' the procedure's two output strings in a Hashtable: key "1" holds p_query_result and key
        ' "2" holds p_count_query.
        Dim oResult As Hashtable
        Dim oQueryResult As New ObjectParameter("p_query_result", GetType(String))
        Dim oCountQuery As New ObjectParameter("p_count_query", GetType(String))
        Try
            ' Lpn_Type_Id is never assigned, so the procedure always receives no value for it.
            Dim Lpn_Type_Id As Nullable(Of Decimal)
            ' Arguments follow the procedure mapping rather than this method's parameter list:
            ' Description comes before Qa_State_Id, and Lot and Serial come after it.
            Context.PK_INVT_MAIN_SP_RPT_LPNITEMS(OwnerId, DepotId, _
                                                oQueryResult, oCountQuery, _
                                                SortExpression, Skip, Take, _
                                                Lpn_Code, Sku, _
                                                Sku2, Description, _
                                                Qa_State_Id, Lot, Serial, _
                                                Lpn_Type_Id, Lpn_Location)
            oResult = New Hashtable
            oResult.Add("1", oQueryResult.Value)
            oResult.Add("2", oCountQuery.Value)
            GetLpnitemsQueryString = oResult
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Fills a DataTable from the given SQL text on the context's connection and opens the
    ''' connection only if it is closed. The Finally closes it afterwards, even when it was already
    ''' open on entry.
    ''' </summary>
    Public Function GetQueryResultSet(ByVal Query As String) As DataTable

        Try

            If (Context.Database.Connection.State = ConnectionState.Closed) Then
                Context.Database.Connection.Open()
            End If
            Dim oDataTable As New DataTable
            Dim oDataAdapter As New Oracle.DataAccess.Client.OracleDataAdapter(Query, Context.Database.Connection)
            oDataAdapter.Fill(oDataTable)

            Return oDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Context.Database.Connection.Close()
        End Try

    End Function


End Class
