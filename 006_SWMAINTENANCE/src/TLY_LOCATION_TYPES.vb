''' <summary>
''' Type of location.
''' </summary>
Public Class TLY_LOCATION_TYPES
    Public Property LCT_CODE As String
    Public Property LCT_DESCRIPTION As String
    Public Property LCT_DELETED As String
End Class
