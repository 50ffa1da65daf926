''' <summary>
''' Depot members (TSC_DEPOT_MEMBERS): the users that work in a depot. Nothing here saves; the security forms save the context once.
''' </summary>
Public Class TscDepotMembersDao
    Private Context As ContextMaintenance

    Public Sub New(ByVal Context As ContextMaintenance)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Reads the member view for the depot, ordered by user name; ToList runs the query at once, so
    ''' the caller gets a snapshot.
    ''' </summary>
    Public Function GetListByDepot(ByVal DepotId As Long) As List(Of VSC_DEPOT_MEMBERS_V01)
        Return (From o In Context.VSC_DEPOT_MEMBERS_V01 Where o.DPM_DEPOT_ID = DepotId Order By o.USR_NAME Select o).ToList
    End Function

    Public Function Create(ByRef o As TSC_DEPOT_MEMBERS, ByVal UName As String) As TSC_DEPOT_MEMBERS
        ' A nonzero DPM_ID set by the caller is kept; only 0 takes the next value of
        ' TSC_DEPOT_MEMBERS_SEQ.
        If o.DPM_ID = 0 Then o.DPM_ID = Util.GetSequence("TSC_DEPOT_MEMBERS_SEQ", Context)
        o.DPM_CREATED_BY = UName
        o.DPM_CREATED_ON = Util.GetCurrentDate(Context)
        o.DPM_MODIFIED_BY = UName
        o.DPM_MODIFIED_ON = o.DPM_CREATED_ON
        o.DPM_VERSION = 1
        o.DPM_DELETED = "N"
        Context.TSC_DEPOT_MEMBERS.Add(o)
        Return o
    End Function

    Public Sub Unlink(ByVal Id As Long, ByVal UName As String)
        Dim Current As TSC_DEPOT_MEMBERS = Context.TSC_DEPOT_MEMBERS.Find(Id)
        If Current Is Nothing Then Exit Sub
        ' The row is kept, marked "Y"; TscUserDao.GetListWoDepot counts only "N" members, so the
        ' user is offered for the depot again.
        Current.DPM_DELETED = "Y"
        Current.DPM_MODIFIED_BY = UName
        Current.DPM_MODIFIED_ON = Util.GetCurrentDate(Context)
        Current.DPM_VERSION += 1
    End Sub
End Class
