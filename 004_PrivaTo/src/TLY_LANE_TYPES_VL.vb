''' <summary>
''' list item TLY_LANE_TYPES_VL of the maintenance model.
''' </summary>
Public Class TLY_LANE_TYPES_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
