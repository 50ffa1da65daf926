''' <summary>
''' A lane as a list value.
''' </summary>
Public Class TLY_LANES_VL
    Public Property LAN_ID As Long
    Public Property LAN_DESCRIPTION As String
End Class
