''' <summary>
''' view VLY_TRAFFIC_AREAS_VO1 of the maintenance model.
''' </summary>
Public Class VLY_TRAFFIC_AREAS_VO1
    Public Property TRA_ID As Long
    Public Property TRA_CODE As String
    Public Property TRA_DESCRIPTION As String
    Public Property TRA_SECTION_ID As Long
    Public Property TRA_STATE As String
    ''' <summary>
    ''' A flag typed String rather than Boolean, so it is tested by comparing text, not by a Boolean
    ''' check.
    ''' </summary>
    Public Property TRA_PICKING_ENABLED As String
    Public Property SEC_CODE As String
    Public Property SEC_DESCRIPTION As String
    Public Property DPT_ID As Nullable(Of Long)
    Public Property DPT_NAME As String
End Class
