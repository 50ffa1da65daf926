''' <summary>
''' Ratings of a depot over a date range, saved through the PK_MNTCE_MAIN procedures. A procedure
''' message other than EXIT_SUCCESS is thrown.
''' </summary>
Public Class TmtRatingDepotsDao
    ''' <summary>
    ''' Shared by every query and procedure call of the class.
    ''' </summary>
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>A rating type of 0 matches any; a date range keeps the ratings that overlap it.
    ''' A rating type name narrows to the types whose name contains it.</summary>
    Private Function Filter(RdptOwnerId As Long, RdptDepotId As Long, RtypName As String, RdptRatingTypeId As Long, RdptDateFrom As DateTime?, RdptDateTo As DateTime?) As IQueryable(Of VMT_RATING_DEPOTS_VO1)
        ' Owner and depot always have to match. For the overlap test, a range of day 10 to day 20
        ' keeps a rating from day 5 to day 12, since its start is not after day 20 and its end is
        ' not before day 10. A rating from day 21 to day 30 fails the first test. Leaving either
        ' end as Nothing leaves that side open. The type-name test is a subquery on the rating
        ' types, so no join adds duplicate rows.
        Return From o In Context.VMT_RATING_DEPOTS_VO1
               Where o.RDPT_OWNER_ID = RdptOwnerId AndAlso o.RDPT_DEPOT_ID = RdptDepotId _
               AndAlso (RdptRatingTypeId = 0 OrElse o.RDPT_RATING_TYPE_ID = RdptRatingTypeId) _
               AndAlso (String.IsNullOrEmpty(RtypName) OrElse Context.VMT_RATING_TYPES_VO1.Any(Function(t) t.RTYP_ID = o.RDPT_RATING_TYPE_ID AndAlso t.RTYP_NAME.ToLower.Contains(RtypName.ToLower))) _
               AndAlso (Not RdptDateTo.HasValue OrElse o.RDPT_DATE_FROM <= RdptDateTo) _
               AndAlso (Not RdptDateFrom.HasValue OrElse o.RDPT_DATE_TO >= RdptDateFrom)
               Select o
    End Function

    Public Function GetList(RdptOwnerId As Long, RdptDepotId As Long, RtypName As String, RdptRatingTypeId As Long, RdptDateFrom As DateTime?, RdptDateTo As DateTime?, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_RATING_DEPOTS_VO1)
        Dim q = Filter(RdptOwnerId, RdptDepotId, RtypName, RdptRatingTypeId, RdptDateFrom, RdptDateTo)
        ' Id order by default. A sort expression replaces it entirely.
        q = If(String.IsNullOrEmpty(SortExpression), q.OrderBy(Function(o) o.RDPT_ID), q.OrderBy(SortExpression))
        ' Both 0 return every row. Otherwise the sorted rows are cut to one page.
        If Take = 0 AndAlso Skip = 0 Then Return q.ToList
        Return q.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetListCount(RdptOwnerId As Long, RdptDepotId As Long, RtypName As String, RdptRatingTypeId As Long, RdptDateFrom As DateTime?, RdptDateTo As DateTime?) As Integer
        Return Filter(RdptOwnerId, RdptDepotId, RtypName, RdptRatingTypeId, RdptDateFrom, RdptDateTo).Count
    End Function

    Public Sub Create(o As VMT_RATING_DEPOTS_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' Owner and depot are sent only here. Update leaves them out, so a rating stays with the
        ' owner and depot it was created for.
        Context.PK_MNTCE_MAIN_SP_TMT_RATING_DEPOTS_CREATE(o.RDPT_OWNER_ID, o.RDPT_DEPOT_ID, o.RDPT_RATING_TYPE_ID, o.RDPT_DATE_FROM, o.RDPT_DATE_TO, o.RDPT_MIN_VALUE_SCORE, o.RDPT_MAX_VALUE_SCORE, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    Public Sub Update(o As VMT_RATING_DEPOTS_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_MAIN_SP_TMT_RATING_DEPOTS_UPDATE(o.RDPT_ID, o.RDPT_RATING_TYPE_ID, o.RDPT_DATE_FROM, o.RDPT_DATE_TO, o.RDPT_MIN_VALUE_SCORE, o.RDPT_MAX_VALUE_SCORE, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    Public Sub Delete(RdptId As Integer, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' Only the id and the user go to the procedure.
        Context.PK_MNTCE_MAIN_SP_TMT_RATING_DEPOTS_DELETE(RdptId, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub
End Class
