''' <summary>
''' view VSC_GROUP_MEMBERS_V01 of the maintenance model.
''' </summary>
Public Class VSC_GROUP_MEMBERS_V01
    Public Property GRM_GROUP_ID As Long
    Public Property GRM_ID As Long
    Public Property GRM_MEMBER_ID As Long
    Public Property GRP_DESCRIPTION As String
    Public Property GRP_NAME As String
    Public Property USR_DESCRIPTION As String
    Public Property USR_NAME As String
End Class
