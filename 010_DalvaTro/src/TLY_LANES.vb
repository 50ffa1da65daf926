''' <summary>
''' ContextReports: a row of table TLY_LANES.
''' </summary>
Public Class TLY_LANES
    Public Property LAN_ID As Long
    Public Property LAN_CODE As String
    Public Property LAN_DESCRIPTION As String
    Public Property LAN_SECTION_ID As Long
    Public Property LAN_STATE As String
    Public Property LAN_DELETED As String
End Class
