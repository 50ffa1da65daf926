''' <summary>
''' The pair/odd column choice as a list value.
''' </summary>
Public Class TLY_RACK_POSITIONS_COL_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
