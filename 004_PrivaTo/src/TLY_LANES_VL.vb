''' <summary>
''' list item TLY_LANES_VL of the maintenance model.
''' </summary>
Public Class TLY_LANES_VL
    Public Property LAN_ID As Long
    Public Property LAN_DESCRIPTION As String
End Class
