''' <summary>
''' Grants a resource to a group, joined on GRR_GROUP_ID and GRR_RESOURCE_ID.
''' </summary>
Public Class TSC_GROUP_RESOURCES
    Public Property GRR_ID As Long
    Public Property GRR_GROUP_ID As Long
    Public Property GRR_RESOURCE_ID As Long
    Public Property GRR_DELETED As String
End Class
