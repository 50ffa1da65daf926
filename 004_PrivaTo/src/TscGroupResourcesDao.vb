''' <summary>
''' Group resources (TSC_GROUP_RESOURCES): which groups are given which resource. Nothing here saves; the security forms save the context once.
''' </summary>
Public Class TscGroupResourcesDao
    Private Context As ContextMaintenance

    Public Sub New(ByVal Context As ContextMaintenance)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Groups given one resource, from the view ordered by group name, returned as a materialized
    ''' list.
    ''' </summary>
    Public Function GetListByResource(ByVal ResourceId As Long) As List(Of VSC_GROUP_RESOURCES_V01)
        Return (From o In Context.VSC_GROUP_RESOURCES_V01 Where o.GRR_RESOURCE_ID = ResourceId Order By o.GRP_NAME Select o).ToList
    End Function

    Public Function Create(ByRef o As TSC_GROUP_RESOURCES, ByVal UName As String) As TSC_GROUP_RESOURCES
        ' A nonzero GRR_ID set by the caller is kept; only 0 draws from TSC_GROUP_RESOURCES_SEQ.
        If o.GRR_ID = 0 Then o.GRR_ID = Util.GetSequence("TSC_GROUP_RESOURCES_SEQ", Context)
        o.GRR_CREATED_BY = UName
        o.GRR_CREATED_ON = Util.GetCurrentDate(Context)
        o.GRR_MODIFIED_BY = UName
        o.GRR_MODIFIED_ON = o.GRR_CREATED_ON
        o.GRR_VERSION = 1
        o.GRR_DELETED = "N"
        Context.TSC_GROUP_RESOURCES.Add(o)
        Return o
    End Function

    ''' <summary>
    ''' Same marking as Unlink, but the key comes from o.GRR_ID; a row found neither in the context
    ''' nor in the database is skipped without error.
    ''' </summary>
    Public Sub Delete(ByVal o As TSC_GROUP_RESOURCES, ByVal UName As String)
        Dim Current As TSC_GROUP_RESOURCES = Context.TSC_GROUP_RESOURCES.Find(o.GRR_ID)
        If Current Is Nothing Then Exit Sub
        Current.GRR_DELETED = "Y"
        Current.GRR_MODIFIED_BY = UName
        Current.GRR_MODIFIED_ON = Util.GetCurrentDate(Context)
        Current.GRR_VERSION += 1
    End Sub

    Public Sub Unlink(ByVal Id As Long, ByVal UName As String)
        Dim Current As TSC_GROUP_RESOURCES = Context.TSC_GROUP_RESOURCES.Find(Id)
        If Current Is Nothing Then Exit Sub
        ' The link row stays, marked "Y"; TscGroupDao.GetListWo2 counts only "N" links, so the
        ' group is offered for the resource again.
        Current.GRR_DELETED = "Y"
        Current.GRR_MODIFIED_BY = UName
        Current.GRR_MODIFIED_ON = Util.GetCurrentDate(Context)
        Current.GRR_VERSION += 1
    End Sub
End Class
