''' <summary>
''' A list value (drop-down entry) of the reports.
''' </summary>
Public Class TLY_STATE_TYPES_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
