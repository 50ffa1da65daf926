''' <summary>
''' An LPN interface state as a list value.
''' </summary>
Public Class TIN_LPN_INTERFACES_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
