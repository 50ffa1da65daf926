''' <summary>
''' Users (TSC_USERS). Admin "Y" lists every user; "N" leaves out the members of an admin group. Nothing here saves; the security forms save the context once.
''' </summary>
Public Class TscUserDao
    Private Context As ContextMaintenance

    Public Sub New(ByVal Context As ContextMaintenance)
        Me.Context = Context
    End Sub

    Private Function Visible(ByVal Admin As String) As IQueryable(Of TSC_USERS)
        Dim adminIds = From m In Context.TSC_GROUP_MEMBERS Join g In Context.TSC_GROUPS On m.GRM_GROUP_ID Equals g.GRP_ID
                       Where m.GRM_DELETED = "N" AndAlso g.GRP_DELETED = "N" AndAlso g.GRP_ADMIN = "Y" Select m.GRM_MEMBER_ID
        Return From o In Context.TSC_USERS Where o.USR_DELETED = "N" AndAlso (Admin = "Y" OrElse Not adminIds.Contains(o.USR_ID)) Select o
    End Function

    Public Function GetList(ByVal Admin As String) As List(Of TSC_USERS)
        Return Visible(Admin).OrderBy(Function(o) o.USR_NAME).ToList
    End Function

    Public Function GetListByName(ByVal Admin As String, ByVal Name As String) As List(Of TSC_USERS)
        Dim n = If(Name, "").ToLower
        Return Visible(Admin).Where(Function(o) o.USR_NAME.ToLower.Contains(n)).OrderBy(Function(o) o.USR_NAME).ToList
    End Function

    ''' <summary>
    ''' True when a user not deleted has that name (any case).
    ''' </summary>
    Public Function ExistsUser(ByVal Name As String) As Boolean
        Dim n = If(Name, "").ToLower
        Return Context.TSC_USERS.Any(Function(o) o.USR_DELETED = "N" AndAlso o.USR_NAME.ToLower = n)
    End Function

    ''' <summary>
    ''' Users not (or no longer) members of the depot, whose name holds Name when given.
    ''' </summary>
    Public Function GetListWoDepot(ByVal DepotId As Long, ByVal Name As String) As List(Of TSC_USERS)
        Dim n = If(Name, "").ToLower
        Dim members = From m In Context.TSC_DEPOT_MEMBERS Where m.DPM_DEPOT_ID = DepotId AndAlso m.DPM_DELETED = "N" Select m.DPM_MEMBER_ID
        Return (From o In Context.TSC_USERS Where o.USR_DELETED = "N" AndAlso Not members.Contains(o.USR_ID) AndAlso o.USR_NAME.ToLower.Contains(n) Order By o.USR_NAME Select o).ToList
    End Function

    ''' <summary>
    ''' Users not (or no longer) members of the group, whose name holds Name when given.
    ''' </summary>
    Public Function GetListWoGroup(ByVal GroupId As Long, ByVal Name As String) As List(Of TSC_USERS)
        Dim n = If(Name, "").ToLower
        Dim members = From m In Context.TSC_GROUP_MEMBERS Where m.GRM_GROUP_ID = GroupId AndAlso m.GRM_DELETED = "N" Select m.GRM_MEMBER_ID
        Return (From o In Context.TSC_USERS Where o.USR_DELETED = "N" AndAlso Not members.Contains(o.USR_ID) AndAlso o.USR_NAME.ToLower.Contains(n) Order By o.USR_NAME Select o).ToList
    End Function

    ''' <summary>
    ''' Users not (or no longer) members of the owner, whose name holds Name when given.
    ''' </summary>
    Public Function GetListWoOwner(ByVal OwnerId As Long, ByVal Name As String) As List(Of TSC_USERS)
        Dim n = If(Name, "").ToLower
        Dim members = From m In Context.TSC_OWNER_MEMBERS Where m.OWM_OWNER_ID = OwnerId AndAlso m.OWM_DELETED = "N" Select m.OWM_MEMBER_ID
        Return (From o In Context.TSC_USERS Where o.USR_DELETED = "N" AndAlso Not members.Contains(o.USR_ID) AndAlso o.USR_NAME.ToLower.Contains(n) Order By o.USR_NAME Select o).ToList
    End Function

    Public Function Create(ByRef o As TSC_USERS, ByVal UName As String) As TSC_USERS
        If o.USR_ID = 0 Then o.USR_ID = Util.GetSequence("TSC_USERS_SEQ", Context)
        o.USR_CREATED_BY = UName
        o.USR_CREATED_ON = Util.GetCurrentDate(Context)
        o.USR_MODIFIED_BY = UName
        o.USR_MODIFIED_ON = o.USR_CREATED_ON
        o.USR_VERSION = 1
        o.USR_DELETED = "N"
        Context.TSC_USERS.Add(o)
        Return o
    End Function

    Public Function Update(ByRef o As TSC_USERS, ByVal UName As String) As TSC_USERS
        Dim Current As TSC_USERS = Context.TSC_USERS.Find(o.USR_ID)
        Current.USR_NAME = o.USR_NAME
        Current.USR_DESCRIPTION = o.USR_DESCRIPTION
        Current.USR_PASSWORD = o.USR_PASSWORD
        Current.USR_PWCHANGE_ON = o.USR_PWCHANGE_ON
        Current.USR_LOCKED = o.USR_LOCKED
        Current.USR_MODIFIED_BY = UName
        Current.USR_MODIFIED_ON = Util.GetCurrentDate(Context)
        Current.USR_VERSION += 1
        Return Current
    End Function

    Public Sub Delete(ByVal o As TSC_USERS, ByVal UName As String)
        Dim Current As TSC_USERS = Context.TSC_USERS.Find(o.USR_ID)
        If Current Is Nothing Then Exit Sub
        Current.USR_DELETED = "Y"
        Current.USR_MODIFIED_BY = UName
        Current.USR_MODIFIED_ON = Util.GetCurrentDate(Context)
        Current.USR_VERSION += 1
    End Sub
End Class
