' Reads connected-user and task data for one owner and depot from Oracle views, and runs
' task-change stored procedures, through the Fill and ExecuteNonQuery helpers inherited from
' BRIVIVIADataAccess. The three list queries follow one pattern. Numeric owner and depot ids are
' joined into the WHERE clause, optional text filters are added with single quotes doubled, and
' the caller's ORDER BY text is used only after it matches SortExpressionPattern. The procedure
' calls send typed OracleParameters and treat any p_Msg output other than EXIT_SUCCESS as failure,
' raising it as the exception message.
Imports System.Data
Imports System.Text.RegularExpressions
Imports Oracle.DataAccess.Client

Public Class BRIVIVIAContextMenuAsignUserDao
    Inherits BRIVIVIADataAccess

    ''' <summary>
    ''' Holds the SQL built by the latest query method; each method assigns it fresh before
    ''' appending filters, so no text carries over between calls.
    ''' </summary>
    Dim strSql As String = String.Empty

    ''' <summary>
    ''' Accepts only a comma-separated list of sort items, matched case-insensitively, and the
    ''' anchors force the whole string to match. Each item is an optional single qualifier with a
    ''' dot, then a column name or a numeric position, then optional ASC or DESC, then optional
    ''' NULLS FIRST or NULLS LAST. For example, "o.USR_NAME desc, 2 nulls last" passes, while
    ''' "USR_NAME)" or an empty string fails.
    ''' </summary>
    Private Shared ReadOnly SortExpressionPattern As New Regex(
        "^\s*(?:[A-Za-z][A-Za-z0-9_$#]*\.)?(?:[A-Za-z][A-Za-z0-9_$#]*|\d+)(?:\s+(?:ASC|DESC))?(?:\s+NULLS\s+(?:FIRST|LAST))?\s*" &
        "(?:,\s*(?:[A-Za-z][A-Za-z0-9_$#]*\.)?(?:[A-Za-z][A-Za-z0-9_$#]*|\d+)(?:\s+(?:ASC|DESC))?(?:\s+NULLS\s+(?:FIRST|LAST))?\s*)*$",
        RegexOptions.IgnoreCase)

    Public Sub New(ConnectionString As String)
        MyBase.New(ConnectionString)
    End Sub

    ''' <summary>
    ''' Checks the one part of each list query that cannot be quoted: returns the text unchanged
    ''' when it matches, and throws ArgumentException for Nothing or any mismatch.
    ''' </summary>
    Private Shared Function CheckedSortExpression(SortExpression As String) As String
        If SortExpression Is Nothing OrElse Not SortExpressionPattern.IsMatch(SortExpression) Then
            Throw New ArgumentException("Invalid sort expression.", "SortExpression")
        End If
        Return SortExpression
    End Function

    Public Function GetTaskType(OwnerId As Long, DepotId As Long, SortExpression As String, Optional User As String = Nothing, Optional LogType As String = Nothing, Optional AllTypes As Boolean = False, Optional TaskTypes As String = Nothing) As DataTable
        Dim outputTable As New DataTable()

        Try
            ' OwnerId and DepotId are Long, so they render as plain digits; the trailing space
            ' keeps the next appended clause separate.
            strSql = "SELECT USR_ID,USR_NAME, TTT_NAME, QTY_TASKS,LOG_LOG_TYPE FROM VRP_TMCONNECTED_USERS_VO2 o WHERE o.LOG_OWNER_ID = " & OwnerId & " And o.LOG_DEPOT_ID = " & DepotId & " "
            If User IsNot Nothing Then
                ' The name is lowercased before comparison, so only rows whose USR_NAME is stored
                ' in lowercase match; doubling quotes turns ab'C into 'ab''c'.
                strSql &= "AND o.USR_NAME = '" & User.ToLower.Replace("'", "''") & "' "
            End If
            If LogType IsNot Nothing Then
                strSql &= "AND o.LOG_LOG_TYPE = '" & LogType.Replace("'", "''") & "' "
            End If
            ' The sort check runs here, before Fill, so an invalid expression throws without a
            ' database round trip.
            strSql &= "order by " & CheckedSortExpression(SortExpression)
            Fill(strSql, CommandType.Text, outputTable)
            Return outputTable
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Same filters and sort check as GetTaskType, but against a view whose rows carry no TTT_NAME
    ''' column.
    ''' </summary>
    Public Function GetAllUsers(OwnerId As Long, DepotId As Long, SortExpression As String, Optional User As String = Nothing, Optional LogType As String = Nothing) As DataTable
        Try
            Dim outputTable As New DataTable()
            strSql = "SELECT USR_ID,USR_NAME, QTY_TASKS,LOG_LOG_TYPE FROM VRP_CONNECTED_USERS_VO2 o WHERE o.LOG_OWNER_ID = " & OwnerId & " And o.LOG_DEPOT_ID = " & DepotId & " "

            If User IsNot Nothing Then
                strSql &= "AND o.USR_NAME = '" & User.ToLower.Replace("'", "''") & "'"
            End If
            If LogType IsNot Nothing Then
                strSql &= "AND o.LOG_LOG_TYPE = '" & LogType.Replace("'", "''") & "'"
            End If
            strSql &= "order by " & CheckedSortExpression(SortExpression)
            Fill(strSql, CommandType.Text, outputTable)
            Return outputTable
        Catch ex As Exception
            Throw
        End Try

    End Function


    ''' <summary>
    ''' Returns per-user TOTAL_QTY_TASKS from a third view, with the same owner, depot, user and
    ''' log-type filters and sort check as the other queries.
    ''' </summary>
    Public Function GetOnlyTerminal(OwnerId As Long, DepotId As Long, SortExpression As String, Optional User As String = Nothing, Optional LogType As String = Nothing) As DataTable
        Try
            Dim outputTable As New DataTable()
            strSql = "SELECT USR_ID,USR_NAME,LOG_LOG_TYPE,TOTAL_QTY_TASKS FROM VRP_TMCONNECTED_USERS_VO3 o WHERE o.LOG_OWNER_ID = " & OwnerId & " And o.LOG_DEPOT_ID = " & DepotId & " "

            If User IsNot Nothing Then
                strSql &= "AND o.USR_NAME = '" & User.ToLower.Replace("'", "''") & "'"
            End If
            If LogType IsNot Nothing Then
                strSql &= "AND o.LOG_LOG_TYPE = '" & LogType.Replace("'", "''") & "'"
            End If
            strSql &= "order by " & CheckedSortExpression(SortExpression)
            Fill(strSql, CommandType.Text, outputTable)
            Return outputTable
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Runs the stored procedure named by the caller with seven inputs and one NVarchar2 output
    ''' message; success is signalled by p_Msg equal to EXIT_SUCCESS.
    ''' </summary>
    Public Sub SpUserTaskChange(NameProcedure As String, p_OwnerId As Long, p_DepotId As Long, p_TaskId As Long, p_TaskType As String, p_EnabledTasks As String, p_UserId As Long, p_UName As String)
        Try
            Dim outputTable As New DataTable()
            Dim param As OracleParameter
            ' Pars is the base class's constructor-time collection; Fill copies each of its
            ' parameters onto the new command it builds.
            Dim Pars As OracleParameterCollection = ParameterCollection
            ' The output parameter is created first but added last, after the seven inputs.
            ' ODP.NET binds by position unless BindByName is set, so the Add order must match the
            ' procedure's parameter order.
            param = CCLUtilidades.Parameter("p_Msg", ParameterDirection.Output, OracleDbType.NVarchar2, Nothing, False)
            Pars.Add(CCLUtilidades.Parameter("p_OwnerId", ParameterDirection.Input, OracleDbType.Int64, p_OwnerId, False))
            Pars.Add(CCLUtilidades.Parameter("p_DepotId", ParameterDirection.Input, OracleDbType.Int64, p_DepotId, False))
            Pars.Add(CCLUtilidades.Parameter("p_TaskId", ParameterDirection.Input, OracleDbType.Int64, p_TaskId, False))
            Pars.Add(CCLUtilidades.Parameter("p_TaskType", ParameterDirection.Input, OracleDbType.NVarchar2, p_TaskType, False))
            Pars.Add(CCLUtilidades.Parameter("p_EnabledTasks", ParameterDirection.Input, OracleDbType.NVarchar2, p_EnabledTasks, False))
            Pars.Add(CCLUtilidades.Parameter("p_UserId", ParameterDirection.Input, OracleDbType.Int64, p_UserId, False))
            Pars.Add(CCLUtilidades.Parameter("p_UName", ParameterDirection.Input, OracleDbType.NVarchar2, p_UName, False))
            Pars.Add(param)

            Fill(NameProcedure, CommandType.StoredProcedure, outputTable, Pars)

            ' Any other message, including the procedure's own error text, becomes the exception
            ' message, so callers see the database's reason.
            If param.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(param.Value)
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Lists users with the fixed task-type code WC for one owner and depot, sorted by name; unlike
    ''' the other queries it takes no caller sort order.
    ''' </summary>
    Public Function GetListUsersVO1(OwnerId As Decimal, DepotId As Decimal) As DataTable
        Try
            Dim outputTable As New DataTable
            strSql = "select USR_ID, USR_NAME from VSC_USERS_TASKS_VO1 WHERE TTT_CODE = 'WC' and TTU_OWNER_ID = " & OwnerId & " and TTU_DEPOT_ID = " & DepotId & " Order By USR_NAME"
            Fill(strSql, CommandType.Text, outputTable)
            Return outputTable
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Calls PK_MAINTENANCE.SP_USERTASK_CHANGE_ALL with TaskId passed as one NVarchar2 string, plus
    ''' UserTaskId and UName, and checks the same p_Msg result as SpUserTaskChange.
    ''' </summary>
    Public Sub UpdateUserTask(TaskId As String, UserTaskId As Long, UName As String)

        Dim params As OracleParameter()

        Try
            Dim _msg As OracleParameter
            Dim param As OracleParameterCollection = ParameterCollection
            ' ReDim params(3) gives four slots, indexes 0 to 3: three positional inputs followed
            ' by the output message.
            ReDim params(3)
            _msg = CCLUtilidades.Parameter("p_Msg", ParameterDirection.Output, OracleDbType.NVarchar2, Nothing, False)
            params(0) = CCLUtilidades.Parameter("p_TASK_IDS", ParameterDirection.Input, OracleDbType.NVarchar2, TaskId, False)
            params(1) = CCLUtilidades.Parameter("p_USERTASK_IS", ParameterDirection.Input, OracleDbType.Int64, UserTaskId, False)
            params(2) = CCLUtilidades.Parameter("p_USERNAME", ParameterDirection.Input, OracleDbType.NVarchar2, UName, False)
            params(3) = _msg
            ' The array holds the same parameter objects the command used, so index 3 carries the
            ' procedure's output once this returns.
            ExecuteNonQuery("PK_MAINTENANCE.SP_USERTASK_CHANGE_ALL", CommandType.StoredProcedure, params)
            If params(3).Value <> "EXIT_SUCCESS" Then
                Throw New Exception(params(3).Value)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
