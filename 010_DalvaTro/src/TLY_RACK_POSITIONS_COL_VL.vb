''' <summary>
''' A list value (drop-down entry) of the reports.
''' </summary>
Public Class TLY_RACK_POSITIONS_COL_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
