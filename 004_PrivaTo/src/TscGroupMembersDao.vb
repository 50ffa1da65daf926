''' <summary>
''' Group members (TSC_GROUP_MEMBERS): which users are in which group. Nothing here saves; the security forms save the context once.
''' </summary>
Public Class TscGroupMembersDao
    Private Context As ContextMaintenance

    Public Sub New(ByVal Context As ContextMaintenance)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Members of one group from the view, ordered by user name; GetListByUser reads the same view
    ''' from the user's side, ordered by group name.
    ''' </summary>
    Public Function GetListByGroup(ByVal GroupId As Long) As List(Of VSC_GROUP_MEMBERS_V01)
        Return (From o In Context.VSC_GROUP_MEMBERS_V01 Where o.GRM_GROUP_ID = GroupId Order By o.USR_NAME Select o).ToList
    End Function

    Public Function GetListByUser(ByVal UserId As Long) As List(Of VSC_GROUP_MEMBERS_V01)
        Return (From o In Context.VSC_GROUP_MEMBERS_V01 Where o.GRM_MEMBER_ID = UserId Order By o.GRP_NAME Select o).ToList
    End Function

    Public Function Create(ByRef o As TSC_GROUP_MEMBERS, ByVal UName As String) As TSC_GROUP_MEMBERS
        ' A nonzero GRM_ID set by the caller is kept; only 0 draws from TSC_GROUP_MEMBERS_SEQ.
        If o.GRM_ID = 0 Then o.GRM_ID = Util.GetSequence("TSC_GROUP_MEMBERS_SEQ", Context)
        o.GRM_CREATED_BY = UName
        o.GRM_CREATED_ON = Util.GetCurrentDate(Context)
        o.GRM_MODIFIED_BY = UName
        ' Both stamps come from one date read, so a new row has equal created and modified times.
        o.GRM_MODIFIED_ON = o.GRM_CREATED_ON
        o.GRM_VERSION = 1
        o.GRM_DELETED = "N"
        Context.TSC_GROUP_MEMBERS.Add(o)
        Return o
    End Function

    ''' <summary>
    ''' Uses only o.GRM_ID, so the other fields of o are ignored; the row is marked exactly as
    ''' Unlink marks it by id.
    ''' </summary>
    Public Sub Delete(ByVal o As TSC_GROUP_MEMBERS, ByVal UName As String)
        Dim Current As TSC_GROUP_MEMBERS = Context.TSC_GROUP_MEMBERS.Find(o.GRM_ID)
        If Current Is Nothing Then Exit Sub
        Current.GRM_DELETED = "Y"
        Current.GRM_MODIFIED_BY = UName
        Current.GRM_MODIFIED_ON = Util.GetCurrentDate(Context)
        Current.GRM_VERSION += 1
    End Sub

    Public Sub Unlink(ByVal Id As Long, ByVal UName As String)
        Dim Current As TSC_GROUP_MEMBERS = Context.TSC_GROUP_MEMBERS.Find(Id)
        ' An id with no row, for example 0, changes nothing; otherwise the version rises by one,
        ' so a row unlinked once reads 2.
        If Current Is Nothing Then Exit Sub
        Current.GRM_DELETED = "Y"
        Current.GRM_MODIFIED_BY = UName
        Current.GRM_MODIFIED_ON = Util.GetCurrentDate(Context)
        Current.GRM_VERSION += 1
    End Sub
End Class
