''' <summary>
''' Groups (TSC_GROUPS). Admin True/"Y" lists every group; otherwise the admin groups are left out. Nothing here saves; the security forms save the context once.
''' </summary>
Public Class TscGroupDao
    Private Context As ContextMaintenance

    Public Sub New(ByVal Context As ContextMaintenance)
        Me.Context = Context
    End Sub

    Public Function GetList(ByVal Admin As Boolean) As List(Of TSC_GROUPS)
        Return (From o In Context.TSC_GROUPS Where o.GRP_DELETED = "N" AndAlso (Admin OrElse o.GRP_ADMIN <> "Y") Order By o.GRP_NAME Select o).ToList
    End Function

    Public Function GetListByName(ByVal Name As String, ByVal Admin As Boolean) As List(Of TSC_GROUPS)
        Dim n = If(Name, "").ToLower
        Return (From o In Context.TSC_GROUPS Where o.GRP_DELETED = "N" AndAlso (Admin OrElse o.GRP_ADMIN <> "Y") AndAlso o.GRP_NAME.ToLower.Contains(n) Order By o.GRP_NAME Select o).ToList
    End Function

    ''' <summary>
    ''' Groups the user is not a member of, whose name holds Name when given.
    ''' </summary>
    Public Function GetListWo(ByVal UserId As Long, ByVal GrpAdmin As String, ByVal Name As String) As List(Of TSC_GROUPS)
        Dim n = If(Name, "").ToLower
        Dim linked = From m In Context.TSC_GROUP_MEMBERS Where m.GRM_MEMBER_ID = UserId AndAlso m.GRM_DELETED = "N" Select m.GRM_GROUP_ID
        Return (From o In Context.TSC_GROUPS Where o.GRP_DELETED = "N" AndAlso (GrpAdmin = "Y" OrElse o.GRP_ADMIN <> "Y") AndAlso Not linked.Contains(o.GRP_ID) AndAlso o.GRP_NAME.ToLower.Contains(n) Order By o.GRP_NAME Select o).ToList
    End Function

    ''' <summary>
    ''' Groups not linked to the resource, whose name holds Name when given.
    ''' </summary>
    Public Function GetListWo2(ByVal ResourceId As Long, ByVal Name As String) As List(Of TSC_GROUPS)
        Dim n = If(Name, "").ToLower
        Dim linked = From m In Context.TSC_GROUP_RESOURCES Where m.GRR_RESOURCE_ID = ResourceId AndAlso m.GRR_DELETED = "N" Select m.GRR_GROUP_ID
        Return (From o In Context.TSC_GROUPS Where o.GRP_DELETED = "N" AndAlso Not linked.Contains(o.GRP_ID) AndAlso o.GRP_NAME.ToLower.Contains(n) Order By o.GRP_NAME Select o).ToList
    End Function

    Public Function Create(ByRef o As TSC_GROUPS, ByVal UName As String) As TSC_GROUPS
        If o.GRP_ID = 0 Then o.GRP_ID = Util.GetSequence("TSC_GROUPS_SEQ", Context)
        o.GRP_CREATED_BY = UName
        o.GRP_CREATED_ON = Util.GetCurrentDate(Context)
        o.GRP_MODIFIED_BY = UName
        o.GRP_MODIFIED_ON = o.GRP_CREATED_ON
        o.GRP_VERSION = 1
        o.GRP_DELETED = "N"
        ' A group is not an administrators' group unless said so; the lists leave out only "Y".
        If o.GRP_ADMIN Is Nothing Then o.GRP_ADMIN = "N"
        Context.TSC_GROUPS.Add(o)
        Return o
    End Function

    Public Function Update(ByRef o As TSC_GROUPS, ByVal UName As String) As TSC_GROUPS
        Dim Current As TSC_GROUPS = Context.TSC_GROUPS.Find(o.GRP_ID)
        Current.GRP_NAME = o.GRP_NAME
        Current.GRP_DESCRIPTION = o.GRP_DESCRIPTION
        Current.GRP_ADMIN = o.GRP_ADMIN
        Current.GRP_MODIFIED_BY = UName
        Current.GRP_MODIFIED_ON = Util.GetCurrentDate(Context)
        Current.GRP_VERSION += 1
        Return Current
    End Function

    Public Sub Delete(ByVal o As TSC_GROUPS, ByVal UName As String)
        Dim Current As TSC_GROUPS = Context.TSC_GROUPS.Find(o.GRP_ID)
        If Current Is Nothing Then Exit Sub
        Current.GRP_DELETED = "Y"
        Current.GRP_MODIFIED_BY = UName
        Current.GRP_MODIFIED_ON = Util.GetCurrentDate(Context)
        Current.GRP_VERSION += 1
    End Sub
End Class
