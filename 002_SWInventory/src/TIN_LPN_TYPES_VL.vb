''' <summary>
''' An LPN type as a list value (code and description).
''' </summary>
Public Class TIN_LPN_TYPES_VL
    Public Property LPT_CODE As String
    Public Property LPT_DESCRIPTION As String
End Class
