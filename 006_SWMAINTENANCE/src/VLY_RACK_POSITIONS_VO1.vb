''' <summary>
''' Rack position with its lane, section and depot.
''' </summary>
Public Class VLY_RACK_POSITIONS_VO1
    Public Property RCP_ID As Long
    Public Property RCP_CODE As String
    Public Property RCP_LANE_ID As Nullable(Of Long)
    Public Property SEC_DEPOT_ID As Nullable(Of Long)
    Public Property RCP_STATE As String
    Public Property RCP_DELETED As String
End Class
