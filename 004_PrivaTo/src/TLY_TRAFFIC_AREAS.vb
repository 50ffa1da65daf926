''' <summary>
''' Row of TLY_TRAFFIC_AREAS of the maintenance model.
''' </summary>
Public Class TLY_TRAFFIC_AREAS
    Public Property TRA_ID As Long
    Public Property TRA_CODE As String
    Public Property TRA_DESCRIPTION As String
    Public Property TRA_SECTION_ID As Long
    Public Property TRA_STATE As String
    Public Property TRA_DELETED As String
    Public Property TRA_PICKING_ENABLED As String
    Public Property TRA_DEPOT_ID As Long
End Class
