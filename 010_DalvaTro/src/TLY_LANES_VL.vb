''' <summary>
''' A list value (drop-down entry) of the reports.
''' </summary>
Public Class TLY_LANES_VL
    Public Property LAN_ID As Long
    Public Property LAN_DESCRIPTION As String
End Class
