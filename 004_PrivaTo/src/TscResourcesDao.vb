''' <summary>
''' Resources (TSC_RESOURCES), the forms and actions groups are given. Nothing here saves; the security forms save the context once.
''' </summary>
Public Class TscResourcesDao
    Private Context As ContextMaintenance

    Public Sub New(ByVal Context As ContextMaintenance)
        Me.Context = Context
    End Sub

    Public Function GetList() As List(Of TSC_RESOURCES)
        Return (From o In Context.TSC_RESOURCES Where o.RSC_DELETED = "N" Order By o.RSC_NAME Select o).ToList
    End Function

    Public Function GetListByName(ByVal Name As String) As List(Of TSC_RESOURCES)
        ' Nothing becomes "" and both sides are lowered; Contains("") is true for every name, so
        ' an empty filter returns the same rows as GetList, while "inv" matches "Inventory".
        Dim n = If(Name, "").ToLower
        Return (From o In Context.TSC_RESOURCES Where o.RSC_DELETED = "N" AndAlso o.RSC_NAME.ToLower.Contains(n) Order By o.RSC_NAME Select o).ToList
    End Function

    Public Function Create(ByRef o As TSC_RESOURCES, ByVal UName As String) As TSC_RESOURCES
        ' A nonzero RSC_ID set by the caller is kept; only 0 draws from TSC_RESOURCES_SEQ.
        If o.RSC_ID = 0 Then o.RSC_ID = Util.GetSequence("TSC_RESOURCES_SEQ", Context)
        o.RSC_CREATED_BY = UName
        o.RSC_CREATED_ON = Util.GetCurrentDate(Context)
        o.RSC_MODIFIED_BY = UName
        o.RSC_MODIFIED_ON = o.RSC_CREATED_ON
        o.RSC_VERSION = 1
        o.RSC_DELETED = "N"
        Context.TSC_RESOURCES.Add(o)
        Return o
    End Function

    Public Function Update(ByRef o As TSC_RESOURCES, ByVal UName As String) As TSC_RESOURCES
        ' Find looks at the context's tracked rows before the database; an id with no row leaves
        ' Current Nothing and the next assignment throws NullReferenceException.
        Dim Current As TSC_RESOURCES = Context.TSC_RESOURCES.Find(o.RSC_ID)
        Current.RSC_NAME = o.RSC_NAME
        Current.RSC_DESCRIPTION = o.RSC_DESCRIPTION
        ' Only name, description and type are copied from o; the deleted mark and creation fields
        ' stay as stored.
        Current.RCS_TYPE_ID = o.RCS_TYPE_ID
        Current.RSC_MODIFIED_BY = UName
        Current.RSC_MODIFIED_ON = Util.GetCurrentDate(Context)
        ' Each change adds one to the version, so a resource updated twice after Create reads 3.
        Current.RSC_VERSION += 1
        Return Current
    End Function

    Public Sub Delete(ByVal o As TSC_RESOURCES, ByVal UName As String)
        Dim Current As TSC_RESOURCES = Context.TSC_RESOURCES.Find(o.RSC_ID)
        ' A row not found is skipped; otherwise it stays, marked "Y", and drops out of GetList and
        ' GetListByName.
        If Current Is Nothing Then Exit Sub
        Current.RSC_DELETED = "Y"
        Current.RSC_MODIFIED_BY = UName
        Current.RSC_MODIFIED_ON = Util.GetCurrentDate(Context)
        Current.RSC_VERSION += 1
    End Sub
End Class
