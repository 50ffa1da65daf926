''' <summary>
''' list item TLY_RACK_POSITIONS_COL_VL of the maintenance model.
''' </summary>
Public Class TLY_RACK_POSITIONS_COL_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
