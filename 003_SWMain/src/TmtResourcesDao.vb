''' <summary>
''' Reads the resource names that the security tables grant a user through group membership, using
''' the ContextMain passed in.
''' </summary>
Public Class TmtResourcesDao
    Private Context As ContextMain

    Sub New(Context As ContextMain)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Names of the resources granted to the groups the user belongs to.
    ''' </summary>
    Public Function GetListByUser(UName As String) As List(Of String)
        ' Follows user, then membership, then group grant, then resource. Every link must be not
        ' deleted, and Distinct keeps a name granted by two groups only once.
        Dim q = From u In Context.TSC_USERS
                Join m In Context.TSC_GROUP_MEMBERS On m.GRM_MEMBER_ID Equals u.USR_ID
                Join g In Context.TSC_GROUP_RESOURCES On g.GRR_GROUP_ID Equals m.GRM_GROUP_ID
                Join r In Context.TSC_RESOURCES On r.RSC_ID Equals g.GRR_RESOURCE_ID
                Where u.USR_NAME = UName And u.USR_DELETED = "N" And m.GRM_DELETED = "N" And
                      g.GRR_DELETED = "N" And r.RSC_DELETED = "N"
                Select r.RSC_NAME Distinct
        Return q.ToList()
    End Function
End Class
