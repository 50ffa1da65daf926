''' <summary>
''' Traffic area of a depot.
''' </summary>
Public Class TLY_TRAFFIC_AREAS
    Public Property TRA_ID As Long
    Public Property TRA_DEPOT_ID As Long
    Public Property TRA_CODE As String
    Public Property TRA_DESCRIPTION As String
    Public Property TRA_DELETED As String
End Class
