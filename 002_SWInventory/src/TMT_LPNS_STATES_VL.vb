''' <summary>
''' An LPN state as a list value.
''' </summary>
Public Class TMT_LPNS_STATES_VL
    Public Property LPS_CODE As String
    Public Property LPS_DESCRIPTION As String
End Class
