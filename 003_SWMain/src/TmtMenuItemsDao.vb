Imports System.Data
Imports System.Data.Objects.SqlClient
Imports System.Text.RegularExpressions
''' <summary>
''' Runs menu item, rating and KPI queries on one shared ContextMain; each method returns fully read
''' results and rethrows any failure to the caller.
''' </summary>
Public Class TmtMenuItemsDao

    Private Context As ContextMain

    Sub New(Context As ContextMain)
        Me.Context = Context
    End Sub

    Public Function GetList() As List(Of TMT_MENU_ITEMS)
        Try
            ' Include loads each item's TMT_MENUITEM_TYPES in the same query; only items whose
            ' deleted flag is "N" are returned, in MIT_SEQUENCE order.
            Dim q = From g In Context.TMT_MENU_ITEMS.Include("TMT_MENUITEM_TYPES")
                    Where g.MIT_DELETED = "N"
                    Order By g.MIT_SEQUENCE
            Return q.ToList

        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Public Function GetListUsersRating(OwnerId As Long, DepotId As Long) As List(Of VSC_USERS_RATING_VO1)
        Try
            ' Both owner and depot must match; the highest rating comes first, and equal ratings
            ' fall back to alphabetical user description.
            Dim q = From o In Context.VSC_USERS_RATING_VO1
                    Where (o.OWM_OWNER_ID = OwnerId And o.DPM_DEPOT_ID = DepotId)
                    Order By o.TTE_RATING Descending, o.USR_DESCRIPTION

            Return q.ToList()
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Public Function GetListTasksRating(OwnerId As Long, DepotId As Long) As List(Of VMT_TASKS_RATING_VO1)
        Try
            Dim q = From o In Context.VMT_TASKS_RATING_VO1
                    Where (o.ODP_OWNER_ID = OwnerId And o.ODP_DEPOT_ID = DepotId)
                    Order By o.TTE_RATING Descending, o.TTT_NAME

            Return q.ToList()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GetListKpiDepots(OwnerId As Long, DepotId As Long) As List(Of VMT_KPI_DEPOTS_VO1)
        Try
            Dim q = From o In Context.VMT_KPI_DEPOTS_VO1
                    Where (o.KPID_OWNER_ID = OwnerId And o.KPID_DEPOT_ID = DepotId)
                    Order By o.RTYP_NAME

            Return q.ToList()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Wraps the caller's SQL as a subquery, so that SQL must expose KPI_OWNER_ID and KPI_DEPOT_ID
    ''' columns; the ids are written inline as text, e.g. owner 5 and depot 12 give WHERE
    ''' KPI_OWNER_ID = 5 AND KPI_DEPOT_ID = 12.
    ''' </summary>
    Public Function GetQueryResultSet(Query As String, owner_id As Decimal, depot_id As Decimal, SortExpression As String) As DataTable

        Try
            Dim q As String = String.Empty
            If (String.IsNullOrEmpty(SortExpression)) Then
                q = "SELECT * FROM (" & Query & " ) " &
                    "WHERE KPI_OWNER_ID = " & owner_id &
                    " AND KPI_DEPOT_ID = " & depot_id & ""

            Else
                q = "SELECT * FROM (" & Query & " ) " &
                    "WHERE KPI_OWNER_ID = " & owner_id &
                    " AND KPI_DEPOT_ID = " & depot_id & " "

                ' Sort text is appended only if it holds nothing but word characters, spaces,
                ' commas, dots and double quotes; "NAME desc" sorts, while text containing a
                ' semicolon or parenthesis is dropped and rows return unsorted.
                If Regex.IsMatch(SortExpression, "^[\w\s,.""]+$") Then
                    q &= "order by " & SortExpression
                End If

            End If

            ' The adapter runs on the context's own connection, so it is opened here when closed
            ' and left open afterwards; the cast fails if that connection is not an Oracle one.
            If Context.Database.Connection.State = ConnectionState.Closed Then
                Context.Database.Connection.Open()
            End If

            Dim dt As New DataTable

            Dim da As New Oracle.DataAccess.Client.OracleDataAdapter(q, CType(Context.Database.Connection, Oracle.DataAccess.Client.OracleConnection))
            da.Fill(dt)

            Return dt

        Catch ex As Exception
            Throw ex

        End Try


    End Function


End Class
