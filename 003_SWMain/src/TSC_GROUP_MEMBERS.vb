''' <summary>
''' Puts a member in a group; TmtResourcesDao joins GRM_MEMBER_ID to USR_ID.
''' </summary>
Public Class TSC_GROUP_MEMBERS
    Public Property GRM_ID As Long
    Public Property GRM_GROUP_ID As Long
    Public Property GRM_MEMBER_ID As Long
    Public Property GRM_DELETED As String
End Class
