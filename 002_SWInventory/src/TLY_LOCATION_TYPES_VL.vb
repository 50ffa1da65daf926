''' <summary>
''' A location type as a list value.
''' </summary>
Public Class TLY_LOCATION_TYPES_VL
    Public Property LCT_CODE As String
    Public Property LCT_DESCRIPTION As String
End Class
