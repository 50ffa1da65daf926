' Reads and maintains the lines of a strategy through a MaintenanceContext shared with the caller.
' Reads use the VOB_STRATEGY_LINES_VO1 view, and GetListCount applies the same strategy filter as
' GetList but without paging. Create and DeleteTable only change tracked TOB_STRATEGY_LINES
' entities and never save, so the caller must save the context afterwards. Update and Delete run
' stored procedures instead.
Imports SW_MAINTENANCE
Imports System.Data.Objects

Public Class TobStrategyLinesDao

    Dim Context As MaintenanceContext

    Public Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub


    ''' <summary>
    ''' Filters by strategy id, then sorts by SortExpression when one is given and by SST_SEQUENCE
    ''' otherwise, so paging always runs on an ordered query.
    ''' </summary>
    Public Function GetList(ByVal SstStretegyId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String) As List(
 Of VOB_STRATEGY_LINES_VO1)
        Dim Result As IQueryable(Of VOB_STRATEGY_LINES_VO1)
        Dim q1 As IQueryable(Of VOB_STRATEGY_LINES_VO1)

        Try
            q1 = Context.VOB_STRATEGY_LINES_VO1
            q1 = q1.Where(Function(o) o.SST_STRATEGY_ID = SstStretegyId)
            q1 = From o In q1 Select o
            If Not String.IsNullOrEmpty(SortExpression) Then q1 = q1.OrderBy(SortExpression) Else q1 = q1.OrderBy(Function(o) o.SST_SEQUENCE)
            ' For a Long, Nothing compares as 0, so paging is skipped only when both values are 0.
            ' Skip 20 with Take 10 returns the 21st to 30th rows.
            If Take = Nothing And Skip = Nothing Then
                Result = q1
            Else
                Result = q1.Skip(Skip).Take(Take)
            End If


            Return Result.ToList

        Catch ex As Exception

            Throw

        End Try

    End Function

    Public Function GetListCount(ByVal SstStretegyId As Long) As Integer
        Dim Result As IQueryable(Of VOB_STRATEGY_LINES_VO1)
        Dim q1 As IQueryable(Of VOB_STRATEGY_LINES_VO1)

        Try
            q1 = Context.VOB_STRATEGY_LINES_VO1
            q1 = q1.Where(Function(o) o.SST_STRATEGY_ID = SstStretegyId)
            q1 = From o In q1 Select o

            Result = q1

            Return Result.Count

        Catch ex As Exception

            Throw

        End Try

    End Function
    'create

    Public Function Create(ByRef o As TOB_STRATEGY_LINES,
                           ByVal UName As String) As TOB_STRATEGY_LINES

        Try

            ' The key comes from the database sequence. The modified fields copy the created
            ' values, so a new row starts at version 1 and is not marked deleted.
            o.SST_ID = GetSequence("TOB_STRATEGY_LINES_SEQ", Context)
            o.SST_CREATED_BY = UName
            o.SST_CREATED_ON = GetCurrentDate(Context)
            o.SST_MODIFIED_BY = UName
            o.SST_MODIFIED_ON = o.SST_CREATED_ON
            o.SST_VERSION = 1
            o.SST_DELETED = "N"

            Context.TOB_STRATEGY_LINES.Add(o)
            Return o

        Catch ex As Exception
            Throw ex
        End Try

    End Function
    'delete 

    Public Sub Delete(SstId As Integer, UName As String)

        Try
            ' The procedure writes its status into p_msg. Any value other than EXIT_SUCCESS is
            ' raised as an exception that carries that message.
            Dim pMsg = New ObjectParameter("p_msg", "")
            context.PK_MNTCE_MAIN_SP_TOB_STRATEGY_LINES_DELETED(SstId, UName, pMsg)
            If pMsg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(pMsg.Value)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    'UPDATE
    Public Sub Update(SstId As Long,
                      SstStrategyId As Long,
                      SstLineId As Long,
                      SstFrom As Nullable(Of DateTime),
                      SstTo As Nullable(Of DateTime),
                      UName As String)

        Try
            Dim pMsg = New ObjectParameter("p_msg", "")
            context.PK_MNTCE_MAIN_SP_TOB_STRATEGY_LINES_UPDATE(SstId, SstStrategyId, SstLineId, SstFrom, SstTo, UName, pMsg)
            If pMsg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(pMsg.Value)
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Soft delete: sets SST_DELETED to Y, stamps the modifier and bumps the version instead of
    ''' removing the row.
    ''' </summary>
    Public Sub DeleteTable(ByRef Id As Long, ByVal UName As String)
        Dim entity As TOB_STRATEGY_LINES
        Try
            entity = Context.TOB_STRATEGY_LINES.Find(Id)
            entity.SST_DELETED = "Y"
            entity.SST_MODIFIED_BY = UName
            entity.SST_MODIFIED_ON = GetCurrentDate(Context)
            entity.SST_VERSION += 1
        Catch ex As Exception
            Throw ex
        End Try

    End Sub


    ''' <summary>
    ''' No return type is declared, so the list of all VMT_STRATEGIES_VO1 rows comes back typed as
    ''' Object.
    ''' </summary>
    Public Function GetListTmtStrategies()
        Try

            Return Context.VMT_STRATEGIES_VO1.Select(Function(o) o).ToList
        Catch ex As Exception
            Throw
        End Try

    End Function
End Class
