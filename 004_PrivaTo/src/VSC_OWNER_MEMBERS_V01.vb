''' <summary>
''' view VSC_OWNER_MEMBERS_V01 of the maintenance model.
''' </summary>
Public Class VSC_OWNER_MEMBERS_V01
    Public Property OWM_ID As Long
    Public Property OWM_MEMBER_ID As Long
    Public Property OWM_OWNER_ID As Long
    Public Property OWN_NAME As String
    Public Property USR_DESCRIPTION As String
    Public Property USR_NAME As String
End Class
