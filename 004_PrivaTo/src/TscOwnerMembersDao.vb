''' <summary>
''' Owner members (TSC_OWNER_MEMBERS): the users that work for an owner. Nothing here saves; the security forms save the context once.
''' </summary>
Public Class TscOwnerMembersDao
    Private Context As ContextMaintenance

    Public Sub New(ByVal Context As ContextMaintenance)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Users of one owner from the view, ordered by user name, read at once into a list.
    ''' </summary>
    Public Function GetListByOwner(ByVal OwnerId As Long) As List(Of VSC_OWNER_MEMBERS_V01)
        Return (From o In Context.VSC_OWNER_MEMBERS_V01 Where o.OWM_OWNER_ID = OwnerId Order By o.USR_NAME Select o).ToList
    End Function

    Public Function Create(ByRef o As TSC_OWNER_MEMBERS, ByVal UName As String) As TSC_OWNER_MEMBERS
        ' A nonzero OWM_ID set by the caller is kept; only 0 draws from TSC_OWNER_MEMBERS_SEQ.
        If o.OWM_ID = 0 Then o.OWM_ID = Util.GetSequence("TSC_OWNER_MEMBERS_SEQ", Context)
        o.OWM_CREATED_BY = UName
        o.OWM_CREATED_ON = Util.GetCurrentDate(Context)
        o.OWM_MODIFIED_BY = UName
        o.OWM_MODIFIED_ON = o.OWM_CREATED_ON
        o.OWM_VERSION = 1
        o.OWM_DELETED = "N"
        Context.TSC_OWNER_MEMBERS.Add(o)
        Return o
    End Function

    Public Sub Unlink(ByVal Id As Long, ByVal UName As String)
        Dim Current As TSC_OWNER_MEMBERS = Context.TSC_OWNER_MEMBERS.Find(Id)
        If Current Is Nothing Then Exit Sub
        ' The row stays, marked "Y"; TscUserDao.GetListWoOwner counts only "N" members, so the
        ' user is offered for the owner again.
        Current.OWM_DELETED = "Y"
        Current.OWM_MODIFIED_BY = UName
        Current.OWM_MODIFIED_ON = Util.GetCurrentDate(Context)
        Current.OWM_VERSION += 1
    End Sub
End Class
