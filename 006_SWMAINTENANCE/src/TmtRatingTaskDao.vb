''' <summary>
''' Ratings of the task types of an owner and depot over a date range, saved through the
''' PK_MNTCE_MAIN procedures. A procedure message other than EXIT_SUCCESS is thrown.
''' </summary>
Public Class TmtRatingTaskDao
    ''' <summary>
    ''' Shared by every query and procedure call of the class.
    ''' </summary>
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>Ids and values of 0 and dates of Nothing match any row; a date range keeps the
    ''' ratings that overlap it. The view has no per-each minimum or maximum, so RtskMinValueEach
    ''' and RtskMaxValueEach narrow nothing.</summary>
    Private Function Filter(RtskId As Long, RtskOwnerId As Long, RtskDepotId As Long, RtskTaskTypeId As Long, RtskRatingTypeId As Long, RtskDateFrom As DateTime?, RtskDateTo As DateTime?,
                            RtskEachQty As Long, RtskMinValue As Long, RtskMinValueScore As Long, RtskMaxValue As Long, RtskMaxValueScore As Long) As IQueryable(Of VMT_RATING_TASKS_VO1)
        ' Owner and depot always have to match. Because 0 means "any" for every other number, a
        ' stored value of 0 cannot be searched for by itself. For example, RtskMinValue 5 with
        ' RtskEachQty 0 keeps the ratings whose minimum value is 5, whatever their each quantity.
        ' Dates use the same overlap test as depot ratings: a stored range is kept when it starts
        ' on or before RtskDateTo and ends on or after RtskDateFrom.
        Return From o In Context.VMT_RATING_TASKS_VO1
               Where o.RTSK_OWNER_ID = RtskOwnerId AndAlso o.RTSK_DEPOT_ID = RtskDepotId _
               AndAlso (RtskId = 0 OrElse o.RTSK_ID = RtskId) _
               AndAlso (RtskTaskTypeId = 0 OrElse o.RTSK_TASK_TYPE_ID = RtskTaskTypeId) _
               AndAlso (RtskRatingTypeId = 0 OrElse o.RTSK_RATING_TYPE_ID = RtskRatingTypeId) _
               AndAlso (Not RtskDateTo.HasValue OrElse o.RTSK_DATE_FROM <= RtskDateTo) _
               AndAlso (Not RtskDateFrom.HasValue OrElse o.RTSK_DATE_TO >= RtskDateFrom) _
               AndAlso (RtskEachQty = 0 OrElse o.RTSK_EACH_QTY = RtskEachQty) _
               AndAlso (RtskMinValue = 0 OrElse o.RTSK_MIN_VALUE = RtskMinValue) _
               AndAlso (RtskMinValueScore = 0 OrElse o.RTSK_MIN_VALUE_SCORE = RtskMinValueScore) _
               AndAlso (RtskMaxValue = 0 OrElse o.RTSK_MAX_VALUE = RtskMaxValue) _
               AndAlso (RtskMaxValueScore = 0 OrElse o.RTSK_MAX_VALUE_SCORE = RtskMaxValueScore)
               Select o
    End Function

    Public Function GetList(RtskId As Long, RtskOwnerId As Long, RtskDepotId As Long, RtskTaskTypeId As Long, RtskRatingTypeId As Long, RtskDateFrom As DateTime?, RtskDateTo As DateTime?,
                            RtskEachQty As Long, RtskMinValue As Long, RtskMinValueEach As Long, RtskMinValueScore As Long, RtskMaxValue As Long, RtskMaxValueEach As Long,
                            RtskMaxValueScore As Long, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_RATING_TASKS_VO1)
        ' Filter takes two fewer numbers than GetList, because the two per-each values are not
        ' passed on. The later arguments therefore shift position, and both calls here and in
        ' GetListCount must be kept in step when a parameter is added.
        Dim q = Filter(RtskId, RtskOwnerId, RtskDepotId, RtskTaskTypeId, RtskRatingTypeId, RtskDateFrom, RtskDateTo, RtskEachQty, RtskMinValue, RtskMinValueScore, RtskMaxValue, RtskMaxValueScore)
        ' Id order by default. A sort expression replaces it entirely.
        q = If(String.IsNullOrEmpty(SortExpression), q.OrderBy(Function(o) o.RTSK_ID), q.OrderBy(SortExpression))
        ' Both 0 return every row. Otherwise the sorted rows are cut to one page.
        If Take = 0 AndAlso Skip = 0 Then Return q.ToList
        Return q.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetListCount(RtskId As Long, RtskOwnerId As Long, RtskDepotId As Long, RtskTaskTypeId As Long, RtskRatingTypeId As Long, RtskDateFrom As DateTime?, RtskDateTo As DateTime?,
                                 RtskEachQty As Long, RtskMinValue As Long, RtskMinValueEach As Long, RtskMinValueScore As Long, RtskMaxValue As Long, RtskMaxValueEach As Long,
                                 RtskMaxValueScore As Long) As Integer
        ' Same arguments as GetList, so the count always matches the pages the grid shows.
        Return Filter(RtskId, RtskOwnerId, RtskDepotId, RtskTaskTypeId, RtskRatingTypeId, RtskDateFrom, RtskDateTo, RtskEachQty, RtskMinValue, RtskMinValueScore, RtskMaxValue, RtskMaxValueScore).Count
    End Function

    Public Function GetListRatingTypes() As List(Of VMT_RATING_TYPES_VO1)
        ' Rating types for a drop-down, sorted by name with no filter.
        Return (From o In Context.VMT_RATING_TYPES_VO1 Order By o.RTYP_NAME Select o).ToList
    End Function

    Public Function GetListTaskType() As List(Of VMT_TASK_TYPE_VO1)
        ' Task types for a drop-down, sorted by name with no filter.
        Return (From o In Context.VMT_TASK_TYPE_VO1 Order By o.TTT_NAME Select o).ToList
    End Function

    Public Sub Create(o As VMT_RATING_TASKS_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' Owner and depot are sent only on create, together with the five value fields in the
        ' procedure's order.
        Context.PK_MNTCE_MAIN_SP_TMT_RATING_TASK_CREATE(o.RTSK_OWNER_ID, o.RTSK_DEPOT_ID, o.RTSK_TASK_TYPE_ID, o.RTSK_RATING_TYPE_ID, o.RTSK_DATE_FROM, o.RTSK_DATE_TO,
                                                        o.RTSK_EACH_QTY, o.RTSK_MIN_VALUE, o.RTSK_MIN_VALUE_SCORE, o.RTSK_MAX_VALUE, o.RTSK_MAX_VALUE_SCORE, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    Public Sub Update(o As VMT_RATING_TASKS_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' Update sends no owner or depot, so a rating stays where it was created.
        Context.PK_MNTCE_MAIN_SP_TMT_RATING_TASK_UPDATE(o.RTSK_ID, o.RTSK_TASK_TYPE_ID, o.RTSK_RATING_TYPE_ID, o.RTSK_DATE_FROM, o.RTSK_DATE_TO,
                                                        o.RTSK_EACH_QTY, o.RTSK_MIN_VALUE, o.RTSK_MIN_VALUE_SCORE, o.RTSK_MAX_VALUE, o.RTSK_MAX_VALUE_SCORE, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    Public Sub Delete(RtskId As Integer, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' Only the id and the user go to the procedure.
        Context.PK_MNTCE_MAIN_SP_TMT_RATING_TASK_DELETE(RtskId, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub
End Class
