''' <summary>
''' A rack position type as a list value.
''' </summary>
Public Class TLY_RACK_POSITIONS_TYPE_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
