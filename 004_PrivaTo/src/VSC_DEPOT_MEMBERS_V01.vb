''' <summary>
''' view VSC_DEPOT_MEMBERS_V01 of the maintenance model.
''' </summary>
Public Class VSC_DEPOT_MEMBERS_V01
    Public Property DPM_DEPOT_ID As Long
    Public Property DPM_ID As Long
    Public Property DPM_MEMBER_ID As Long
    Public Property DPT_NAME As String
    Public Property USR_DESCRIPTION As String
    Public Property USR_NAME As String
End Class
