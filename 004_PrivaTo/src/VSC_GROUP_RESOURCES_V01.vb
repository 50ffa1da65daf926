''' <summary>
''' view VSC_GROUP_RESOURCES_V01 of the maintenance model.
''' </summary>
Public Class VSC_GROUP_RESOURCES_V01
    Public Property GRP_DESCRIPTION As String
    Public Property GRP_NAME As String
    Public Property GRR_GROUP_ID As Long
    Public Property GRR_ID As Long
    Public Property GRR_RESOURCE_ID As Long
    Public Property RSC_DESCRIPTION As String
    Public Property RSC_NAME As String
End Class
